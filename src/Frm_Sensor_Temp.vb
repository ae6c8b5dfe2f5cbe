''' <summary>
''' Form that mirrors chosen entries of the shared configuration record ContrConfig.RWConfigList(9)
''' into combo boxes, check boxes and EditConfig_ editors, and back again. ReadValue fills the
''' controls on load and when the form's Enabled state changes while ReadWriteFlag is True;
''' WriteValue copies them back when it changes while the flag is False, and on close. The
''' ReadFailed field links the two: a read that throws blocks every later write, so half-filled
''' controls cannot overwrite the stored record. Check boxes enable their panels, nine editors show
''' a Fahrenheit conversion, and Button1 opens the curve dialog for the selected ComboBox1 entry.
''' </summary>
Public Class Frm_Sensor_Temp
    ''' <summary>
    ''' Cleared at the start of each ReadValue, set only when it throws, and checked by WriteValue.
    ''' </summary>
    Private ReadFailed As Boolean

    ''' <summary>
    ''' Runs on both enabling and disabling; the shared ReadWriteFlag alone decides the direction of
    ''' the copy.
    ''' </summary>
    Private Sub Frm_Sensor_Temp_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Sensor_Temp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub Frm_Sensor_Temp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The item lists must exist before ReadValue sets SelectedIndex, since a stored index past
        ' the item count throws and marks the read as failed.
        ComboBox1.Items.AddRange(ParaSet.StrList.TemperatureType)
        ComboBox2.Items.AddRange(ParaSet.StrList.SensorAction)
        Call ReadValue()
    End Sub

    Private Sub ReadValue()
        ReadFailed = False
        Try
            ' WriteValue uses the same index-to-control mapping, so any entry added or moved here
            ' must be changed there too.
            With ContrConfig.RWConfigList(9)
                ComboBox1.SelectedIndex = .ConfigList(1).IndataValue
                ComboBox2.SelectedIndex = .ConfigList(2).IndataValue
                ' Check boxes take the stored value as a Boolean, and WriteValue stores 1 or 0
                ' back.
                CheckBox1.Checked = .ConfigList(3).IndataValue
                EditConfig_1.CValue = .ConfigList(4).IndataValue
                EditConfig_2.CValue = .ConfigList(5).IndataValue
                CheckBox2.Checked = .ConfigList(9).IndataValue
                EditConfig_3.CValue = .ConfigList(10).IndataValue
                EditConfig_4.CValue = .ConfigList(11).IndataValue
                EditConfig_5.CValue = .ConfigList(12).IndataValue
                CheckBox3.Checked = .ConfigList(13).IndataValue
                EditConfig_6.CValue = .ConfigList(14).IndataValue
                EditConfig_7.CValue = .ConfigList(15).IndataValue
                EditConfig_8.CValue = .ConfigList(16).IndataValue
                CheckBox4.Checked = .ConfigList(43).IndataValue
                ' Entries 44, 45, 48 and 49 go through Cint16 here and Cuint16 in WriteValue; keep
                ' these conversions paired.
                EditConfig_9.CValue = Cint16(.ConfigList(44).IndataValue)
                EditConfig_10.CValue = Cint16(.ConfigList(45).IndataValue)
                EditConfig_11.CValue = .ConfigList(46).IndataValue
                CheckBox5.Checked = .ConfigList(47).IndataValue
                EditConfig_12.CValue = Cint16(.ConfigList(48).IndataValue)
                EditConfig_13.CValue = Cint16(.ConfigList(49).IndataValue)
                EditConfig_14.CValue = .ConfigList(50).IndataValue
            End With
        Catch ex As Exception
            ' Set before the message box, so a close or write that follows is already blocked.
            ReadFailed = True
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        ' Nothing is written after a failed read, leaving the stored record as it was.
        If ReadFailed Then Exit Sub
        Try
            With ContrConfig.RWConfigList(9)
                ' A SelectedIndex of -1 is stored as is when a combo box has no selection.
                .ConfigList(1).IndataValue = ComboBox1.SelectedIndex
                .ConfigList(2).IndataValue = ComboBox2.SelectedIndex
                ' IIf returns an Object holding 1 or 0, matching how ReadValue turns the entry
                ' into Checked.
                .ConfigList(3).IndataValue = IIf(CheckBox1.Checked, 1, 0)
                .ConfigList(4).IndataValue = EditConfig_1.CValue
                .ConfigList(5).IndataValue = EditConfig_2.CValue
                .ConfigList(9).IndataValue = IIf(CheckBox2.Checked, 1, 0)
                .ConfigList(10).IndataValue = EditConfig_3.CValue
                .ConfigList(11).IndataValue = EditConfig_4.CValue
                .ConfigList(12).IndataValue = EditConfig_5.CValue
                .ConfigList(13).IndataValue = IIf(CheckBox3.Checked, 1, 0)
                .ConfigList(14).IndataValue = EditConfig_6.CValue
                .ConfigList(15).IndataValue = EditConfig_7.CValue
                .ConfigList(16).IndataValue = EditConfig_8.CValue
                .ConfigList(43).IndataValue = IIf(CheckBox4.Checked, 1, 0)
                .ConfigList(44).IndataValue = Cuint16(EditConfig_9.CValue)
                .ConfigList(45).IndataValue = Cuint16(EditConfig_10.CValue)
                .ConfigList(46).IndataValue = EditConfig_11.CValue
                .ConfigList(47).IndataValue = IIf(CheckBox5.Checked, 1, 0)
                .ConfigList(48).IndataValue = Cuint16(EditConfig_12.CValue)
                .ConfigList(49).IndataValue = Cuint16(EditConfig_13.CValue)
                .ConfigList(50).IndataValue = EditConfig_14.CValue
            End With
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    '===========================================================================
    '过高停机
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub
    '过高警告
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked

    End Sub
    '过低警告
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked

    End Sub
    '加热控制
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel6.Enabled = CheckBox4.Checked

    End Sub
    '冷却控制
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel8.Enabled = CheckBox5.Checked
    End Sub
    '曲线
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' These shared values are set before the dialog opens, with ComboBox1 passed as the
        ' control itself rather than its index.
        Curve_Caption = Me.Text
        Curve_Type = 0
        Curve_CommBox = ComboBox1
        Frm_curve.ShowDialog()
        ' ShowDialog returns only after the dialog is dismissed, so Close runs on an already
        ' hidden form.
        Frm_curve.Close()
    End Sub

    ''' <summary>
    ''' Attached to nine editors; EditConfig_2, 5, 8, 11 and 14 keep their own display text.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange, EditConfig_6.CValueChange, EditConfig_4.CValueChange, EditConfig_3.CValueChange, EditConfig_13.CValueChange, EditConfig_12.CValueChange, EditConfig_10.CValueChange, EditConfig_1.CValueChange, EditConfig_9.CValueChange
        Dim tt As EditConfig_ = sender
        ' Fahrenheit is 32 + C × 1.8, rounded by the "###" format, so 37 shows "37°C(99°F)" and
        ' 100 shows "100°C(212°F)".
        tt.CView = tt.CValue & "°C(" & Format(32 + (tt.CValue * 1.8), "###") & "°F)"
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 0 disables the curve button, and any other selection, including -1, enables it.
        If ComboBox1.SelectedIndex = 0 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub
End Class
