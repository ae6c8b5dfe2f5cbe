' Edits the speed-adjust parameters held in group 13 of the shared ContrConfig and shows live
' readings beside them. ReadValue copies stored values into the controls and WriteValue copies
' them back, using the same slot-to-control mapping. Load fills the lists and reads, closing
' writes, and Enabled changes go either way depending on ReadWriteFlag. A timer refreshes the
' labels from ContrMonitor and RealTimeData. Each Button sends one parameter by filling JZDataBuf
' and setting ComCmd.WriteJZData to that parameter's address; four extra fields are handled only
' when the controller name is "APC715".
Imports APC

Public Class Frm_SpeedAdjust

#Region "控件事件"


    ''' <summary>
    ''' ReadWriteFlag picks the direction: True reloads the controls from ContrConfig, False saves
    ''' the controls into it.
    ''' </summary>
    Private Sub Frm_SpeedAdjust_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Edits are saved on close, then ReadGOVModconfig is cleared; Load is where it is set to True.
    ''' </summary>
    Private Sub Frm_SpeedAdjust_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
        ReadGOVModconfig = False
    End Sub

    Private Sub Frm_SpeedAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The lists must be filled before ReadValue sets SelectedIndex, or that assignment throws
        ' and ReadValue stops at its message box.
        ComboBox1.Items.AddRange(ParaSet.StrList.AdjustSpeedInterface)
        ComboBox2.Items.AddRange(ParaSet.StrList.AdjustSpeedTarget)
        ' EditConfig_7 gets a 0-10000 range on APC715 and 0-1000 otherwise, and these limits are
        ' set before ReadValue loads the stored value into it.
        If ContrConfig.Name = "APC715" Then
            EditConfig_7.CTrackMax = 10000
            EditConfig_7.CNumMax = 10000
            EditConfig_7.CRange = "(0-10000)%"
        Else
            EditConfig_7.CTrackMax = 1000
            EditConfig_7.CNumMax = 1000
            EditConfig_7.CRange = "(0-1000)%"
        End If
        ReadValue()
        ' The flag is set and the timer started only after the first ReadValue has filled the
        ' controls.
        ReadGOVModconfig = True
        Timer1.Enabled = True

        ' Groups 6 and 7 are shown only for APC715, the same model test that gates slots 4, 12, 20
        ' and 21 in ReadValue and WriteValue.
        If ContrConfig.Name = "APC715" Then
            GroupBox6.Visible = True
            GroupBox7.Visible = True
        Else
            GroupBox6.Visible = False
            GroupBox7.Visible = False
        End If

    End Sub

#End Region


#Region ""

    ''' <summary>
    ''' The slot-to-control mapping is not in order. Slots 7, 8, 10 and 11 feed EditConfig_1, 2, 7
    ''' and 8, and slots 25, 23, 24 and 22 feed EditConfig_3 to 6. Any exception skips all later
    ''' assignments.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = ContrConfig.RWConfigList(13).ConfigList(6).IndataValue  '调速接口
            ' Setting this index raises ComboBox2_SelectedIndexChanged, so a read also re-applies
            ' the sensor setting and the enabled state of group 5.
            ComboBox2.SelectedIndex = ContrConfig.RWConfigList(13).ConfigList(5).IndataValue  '调速目标
            ' Any nonzero stored value checks the box; WriteValue always stores back 1 or 0.
            CheckBox1.Checked = ContrConfig.RWConfigList(13).ConfigList(9).IndataValue   '调速输出反选择

            EditConfig_1.CValue = ContrConfig.RWConfigList(13).ConfigList(7).IndataValue
            EditConfig_2.CValue = ContrConfig.RWConfigList(13).ConfigList(8).IndataValue
            EditConfig_7.CValue = ContrConfig.RWConfigList(13).ConfigList(10).IndataValue
            EditConfig_8.CValue = ContrConfig.RWConfigList(13).ConfigList(11).IndataValue
            EditConfig_3.CValue = ContrConfig.RWConfigList(13).ConfigList(25).IndataValue
            EditConfig_4.CValue = ContrConfig.RWConfigList(13).ConfigList(23).IndataValue
            EditConfig_5.CValue = ContrConfig.RWConfigList(13).ConfigList(24).IndataValue
            EditConfig_6.CValue = ContrConfig.RWConfigList(13).ConfigList(22).IndataValue
            If ContrConfig.Name = "APC715" Then
                EditConfig_9.CValue = ContrConfig.RWConfigList(13).ConfigList(4).IndataValue
                EditConfig_10.CValue = ContrConfig.RWConfigList(13).ConfigList(12).IndataValue
                EditConfig_11.CValue = ContrConfig.RWConfigList(13).ConfigList(20).IndataValue
                EditConfig_12.CValue = ContrConfig.RWConfigList(13).ConfigList(21).IndataValue
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' This must mirror ReadValue's mapping exactly, or a value read from one slot is saved into
    ''' another.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' With no selection, SelectedIndex is -1 and that value is stored as is.
            ContrConfig.RWConfigList(13).ConfigList(6).IndataValue = ComboBox1.SelectedIndex
            ContrConfig.RWConfigList(13).ConfigList(5).IndataValue = ComboBox2.SelectedIndex
            ContrConfig.RWConfigList(13).ConfigList(9).IndataValue = IIf(CheckBox1.Checked, 1, 0)   '调速输出反选择

            ContrConfig.RWConfigList(13).ConfigList(7).IndataValue = EditConfig_1.CValue
            ContrConfig.RWConfigList(13).ConfigList(8).IndataValue = EditConfig_2.CValue
            ContrConfig.RWConfigList(13).ConfigList(10).IndataValue = EditConfig_7.CValue
            ContrConfig.RWConfigList(13).ConfigList(11).IndataValue = EditConfig_8.CValue
            ContrConfig.RWConfigList(13).ConfigList(25).IndataValue = EditConfig_3.CValue
            ContrConfig.RWConfigList(13).ConfigList(23).IndataValue = EditConfig_4.CValue
            ContrConfig.RWConfigList(13).ConfigList(24).IndataValue = EditConfig_5.CValue
            ContrConfig.RWConfigList(13).ConfigList(22).IndataValue = EditConfig_6.CValue
            If ContrConfig.Name = "APC715" Then
                ContrConfig.RWConfigList(13).ConfigList(4).IndataValue = EditConfig_9.CValue
                ContrConfig.RWConfigList(13).ConfigList(12).IndataValue = EditConfig_10.CValue
                ContrConfig.RWConfigList(13).ConfigList(20).IndataValue = EditConfig_11.CValue
                ContrConfig.RWConfigList(13).ConfigList(21).IndataValue = EditConfig_12.CValue
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim SwLamp As UShort
        With ContrMonitor

            ' When either communication error flag is set, every readout shows dashes instead of
            ' stale numbers.
            If (ComData_Err Or Com_Err) Then
                LblV_1.Text = "- - -"
                LblV_2.Text = "- - -"
                LblV_3.Text = "- - -"
                Lbl_1.Text = "- - -"
                Lbl_2.Text = "- - -"
                Lbl_3.Text = "- - -"
                Lbl_4.Text = "- - -"
                Lbl_5.Text = "- - -"
                Lbl_6.Text = "- - -"
                Lbl_7.Text = "- - -"
                Lbl_8.Text = "- - -"
            Else
                ' Raw ModValue integers are scaled for display. For example, slot 7 holding 125
                ' shows "12.5", and slot 25 holding 150 shows "1.50".
                With ContrMonitor.RWConfigList(13)
                    Lbl_1.Text = Format(.ConfigList(7).ModValue / 10, "0.0")
                    Lbl_2.Text = Format(.ConfigList(8).ModValue / 10, "0.0")
                    Lbl_7.Text = CStr(.ConfigList(10).ModValue) & "%"
                    Lbl_8.Text = CStr(.ConfigList(11).ModValue) & "%"
                    Lbl_3.Text = Format(.ConfigList(25).ModValue / 100, "0.00")
                    Lbl_4.Text = CStr(.ConfigList(23).ModValue) & "%"
                    Lbl_5.Text = Format(.ConfigList(24).ModValue / 100, "0.00") & "s"
                    Lbl_6.Text = Format(.ConfigList(22).ModValue / 10, "0.0") & "%"
                End With

                ' Slot 34 of group 14 picks the pressure unit. A value of 1 means tenths of MPa,
                ' so 25 shows "2.5MPa". A value of 0 shows the raw number in kPa, and any other
                ' value shows it in Bar.
                SwLamp = .RWConfigList(14).ConfigList(34).ModValue
                ' The two marker values are tested before the unit branch, so they are never
                ' scaled or given a unit.
                If RealTimeData(130) = &H7FFF Then
                    LblV_1.Text = "++++"
                ElseIf RealTimeData(130) = &H7FFE Then
                    LblV_1.Text = "####"
                ElseIf SwLamp = 1 Then
                    LblV_1.Text = Format(RealTimeData(130) / 10, "0.0") & "MPa"
                ElseIf SwLamp = 0 Then
                    LblV_1.Text = RealTimeData(130) & "kPa"
                Else
                    LblV_1.Text = RealTimeData(130) & "Bar"
                End If

                If RealTimeData(93) = &H7FFF Then
                    LblV_2.Text = "++++"
                ElseIf RealTimeData(93) = &H7FFE Then
                    LblV_2.Text = "####"
                Else
                    LblV_2.Text = RealTimeData(93) & " r/min "
                End If

                ' Index 0 of the target list means no third reading is shown, matching
                ' ComboBox2_SelectedIndexChanged, which disables that label.
                If ComboBox2.SelectedIndex = 0 Then
                    LblV_3.Text = "- - -"
                Else
                    If RealTimeData(109) = &H7FFF Then  '32767
                        LblV_3.Text = "++++"
                    ElseIf RealTimeData(109) = &H7FFE Then '32766
                        LblV_3.Text = "####"
                    Else
                        LblV_3.Text = RealTimeData(109) & "kPa"
                    End If

                End If

            End If
        End With
    End Sub

    ''' <summary>
    ''' Each button sends a one-element buffer. The address is group 13's base Addr plus the same
    ''' slot number that ReadValue uses for that control, so Button1 writes EditConfig_1 to Addr +
    ''' 7. The buffer is filled before the address is assigned.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = EditConfig_1.CValue
        ComCmd.WriteJZData = ContrConfig.RWConfigList(13).Addr + 7
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = EditConfig_2.CValue
        ComCmd.WriteJZData = ContrConfig.RWConfigList(13).Addr + 8
    End Sub

    ''' <summary>
    ''' Button7 uses offset 10, slot 10 being EditConfig_7's slot, not 7.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = EditConfig_7.CValue
        ComCmd.WriteJZData = ContrConfig.RWConfigList(13).Addr + 10
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = EditConfig_8.CValue
        ComCmd.WriteJZData = ContrConfig.RWConfigList(13).Addr + 11
    End Sub

    ''' <summary>
    ''' Buttons 3 to 6 follow the same 25, 23, 24, 22 slot order as ReadValue.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = EditConfig_3.CValue
        ComCmd.WriteJZData = ContrConfig.RWConfigList(13).Addr + 25
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = EditConfig_4.CValue
        ComCmd.WriteJZData = ContrConfig.RWConfigList(13).Addr + 23
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = EditConfig_5.CValue
        ComCmd.WriteJZData = ContrConfig.RWConfigList(13).Addr + 24
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = EditConfig_6.CValue
        ComCmd.WriteJZData = ContrConfig.RWConfigList(13).Addr + 22
    End Sub

    ''' <summary>
    ''' Index 0 disables the third readout and GroupBox5 and passes 0 to SetFlexibleSensor2; any
    ''' other index enables them and passes 1. This also runs whenever ReadValue sets the index.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex = 0 Then
            LblC_3.Enabled = False
            LblV_3.Enabled = False
            GroupBox5.Enabled = False
            SetFlexibleSensor2(0)
        Else
            LblC_3.Enabled = True
            LblV_3.Enabled = True
            GroupBox5.Enabled = True
            SetFlexibleSensor2(1)
        End If
    End Sub

#End Region

End Class
