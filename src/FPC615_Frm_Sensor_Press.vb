''' <summary>
''' Shows and edits the pressure-sensor settings held in entries 95–110 of
''' ContrConfig.RWConfigList(9). Load fills both combo boxes and then calls ReadValue to copy the
''' stored values into the controls. When the form's enabled state changes, ReadWriteFlag decides
''' whether it reads or writes. Closing the form writes the values back. ReadFailed links the two
''' directions: if a read fails, WriteValue is skipped.
''' </summary>
Public Class FPC615_Frm_Sensor_Press
    ''' <summary>
    ''' Set when ReadValue throws, so WriteValue never writes back controls that were only partly
    ''' filled.
    ''' </summary>
    Private ReadFailed As Boolean

    Private Sub Frm_Sensor_Oil_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = True Then ReadValue() Else WriteValue()
    End Sub

    Private Sub Frm_Sensor_Oil_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Sensor_Oil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.AddRange(ParaSet.StrList.PressureType)
        ComboBox2.Items.AddRange(ParaSet.StrList.SensorAction)
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' Cleared on each read, so one good read allows writes again.
        ReadFailed = False
        Try
            With ContrConfig.RWConfigList(9)
                ' SelectedIndex throws if a stored value is outside the item list, and the catch
                ' then sets ReadFailed.
                ComboBox1.SelectedIndex = .ConfigList(95).IndataValue
                ComboBox2.SelectedIndex = .ConfigList(96).IndataValue
                CheckBox1.Checked = (.ConfigList(100).IndataValue <> 0)
                EditConfig_1.CValue = .ConfigList(101).IndataValue
                EditConfig_2.CValue = .ConfigList(102).IndataValue
                CheckBox2.Checked = (.ConfigList(107).IndataValue <> 0)
                EditConfig_3.CValue = .ConfigList(108).IndataValue
                EditConfig_4.CValue = .ConfigList(109).IndataValue
                EditConfig_5.CValue = .ConfigList(110).IndataValue
            End With
        Catch ex As Exception
            ReadFailed = True
            MsgBox(ex.Message + vbCr + "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        If ReadFailed Then Exit Sub
        With ContrConfig.RWConfigList(9)
            .ConfigList(95).IndataValue = ComboBox1.SelectedIndex
            .ConfigList(96).IndataValue = ComboBox2.SelectedIndex
            ' Each checkbox is stored as 1 or 0, and ReadValue treats any non-zero value as
            ' checked.
            .ConfigList(100).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            .ConfigList(101).IndataValue = EditConfig_1.CValue
            .ConfigList(102).IndataValue = EditConfig_2.CValue
            .ConfigList(107).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            .ConfigList(108).IndataValue = EditConfig_3.CValue
            .ConfigList(109).IndataValue = EditConfig_4.CValue
            .ConfigList(110).IndataValue = EditConfig_5.CValue
        End With
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Settings in the panel can be edited only while their checkbox is ticked.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' These shared values are set before ShowDialog, which blocks until the curve dialog
        ' closes.
        Curve_Caption = Me.Text
        Curve_Type = 1
        Curve_CommBox = ComboBox1
        Frm_curve.ShowDialog()
        Frm_curve.Close()
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange, EditConfig_4.CValueChange, EditConfig_1.CValueChange
        Dim lEditConfig_ As EditConfig_ = sender
        ' Handles editors 1, 3 and 4 only. For example, CValue 200 shows as
        ' "200kPa(29.0psi,2.0bar)", since 200*0.145 = 29 and 200/100 = 2.
        lEditConfig_.CView = lEditConfig_.CValue & "kPa(" & Format(lEditConfig_.CValue * 0.145, "0.0#") & "psi," & Format(lEditConfig_.CValue / 100, "0.0#") & "bar)"
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The curve button is off for the first pressure type and on for every other one.
        If ComboBox1.SelectedIndex = 0 Then Button1.Enabled = False Else Button1.Enabled = True
    End Sub
End Class
