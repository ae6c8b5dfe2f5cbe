''' <summary>
''' Mirrors a fixed set of entries in ContrConfig.RWConfigList(2) onto checkboxes and EditConfig_
''' controls: ReadValue copies them into the controls on load, WriteValue copies the controls back
''' on close, and a change of the form's Enabled state runs one or the other depending on
''' ReadWriteFlag. Each checkbox enables or disables one panel of settings. Percentage controls show
''' their value together with a voltage computed against a base control, EditConfig_1 or
''' EditConfig_11, and a change to a base refreshes the labels of its four dependents. Because
''' WriteValue stores whatever the controls hold, it only keeps stored settings intact after
''' ReadValue has filled the controls.
''' </summary>
Public Class Frm_Volt

    Private Sub Frm_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        ' EnabledChanged fires both when the form is enabled and when it is disabled, so the flag,
        ' not the new Enabled value, decides the direction of the copy.
        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If

    End Sub

    Private Sub Frm_Volt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing the form always writes back, so edits made in the controls reach the shared list
        ' without a separate save step.
        WriteValue()
    End Sub

    Private Sub Frm_Volt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Dim EX As Exception
        Try
            ' Slots are grouped as 29–32, 20–24, 25–28, 45–49 and 50–53. If any access fails, the
            ' catch shows the message, controls assigned before the failure keep their new values,
            ' and the rest keep their old ones.
            With ContrConfig.RWConfigList(2)
                ' Assigning IndataValue to Checked converts it to Boolean, so any nonzero value
                ' checks the box. A change in Checked raises CheckedChanged and enables or
                ' disables the matching panel.
                CheckBox5.Checked = .ConfigList(29).IndataValue
                EditConfig_5.CValue = .ConfigList(30).IndataValue
                EditConfig_6.CValue = .ConfigList(31).IndataValue
                EditConfig_7.CValue = .ConfigList(32).IndataValue

                EditConfig_1.CValue = .ConfigList(20).IndataValue
                CheckBox2.Checked = .ConfigList(21).IndataValue
                EditConfig_2.CValue = .ConfigList(22).IndataValue
                EditConfig_3.CValue = .ConfigList(23).IndataValue
                EditConfig_4.CValue = .ConfigList(24).IndataValue

                CheckBox1.Checked = .ConfigList(25).IndataValue
                EditConfig_8.CValue = .ConfigList(26).IndataValue
                EditConfig_9.CValue = .ConfigList(27).IndataValue
                EditConfig_10.CValue = .ConfigList(28).IndataValue

                EditConfig_11.CValue = .ConfigList(45).IndataValue
                CheckBox3.Checked = .ConfigList(46).IndataValue
                EditConfig_14.CValue = .ConfigList(47).IndataValue
                EditConfig_13.CValue = .ConfigList(48).IndataValue
                EditConfig_12.CValue = .ConfigList(49).IndataValue

                CheckBox4.Checked = .ConfigList(50).IndataValue
                EditConfig_17.CValue = .ConfigList(51).IndataValue
                EditConfig_16.CValue = .ConfigList(52).IndataValue
                EditConfig_15.CValue = .ConfigList(53).IndataValue


            End With
        Catch exc As Exception
            EX = exc
            MsgBox(EX.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' There is no Try here, so a failure propagates to the EnabledChanged or FormClosed handler
    ''' that called it.
    ''' </summary>
    Private Sub WriteValue()
        With ContrConfig.RWConfigList(2)


            ' Checkbox states are stored as 1 or 0, which ReadValue turns back into False or True.
            .ConfigList(29).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
            .ConfigList(30).IndataValue = EditConfig_5.CValue
            .ConfigList(31).IndataValue = EditConfig_6.CValue
            .ConfigList(32).IndataValue = EditConfig_7.CValue

            .ConfigList(20).IndataValue = EditConfig_1.CValue
            .ConfigList(21).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            .ConfigList(22).IndataValue = EditConfig_2.CValue
            .ConfigList(23).IndataValue = EditConfig_3.CValue
            .ConfigList(24).IndataValue = EditConfig_4.CValue

            .ConfigList(25).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            .ConfigList(26).IndataValue = EditConfig_8.CValue
            .ConfigList(27).IndataValue = EditConfig_9.CValue
            .ConfigList(28).IndataValue = EditConfig_10.CValue

            .ConfigList(45).IndataValue = EditConfig_11.CValue
            .ConfigList(46).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            .ConfigList(47).IndataValue = EditConfig_14.CValue
            .ConfigList(48).IndataValue = EditConfig_13.CValue
            .ConfigList(49).IndataValue = EditConfig_12.CValue

            .ConfigList(50).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            .ConfigList(51).IndataValue = EditConfig_17.CValue
            .ConfigList(52).IndataValue = EditConfig_16.CValue
            .ConfigList(53).IndataValue = EditConfig_15.CValue

        End With
    End Sub


    ''' <summary>
    ''' This handler is shared by four controls, so it works on the sender. For example, CValue 50
    ''' with EditConfig_1 at 240 gives 50*240/1000 = 12, shown as "50%(12.0V)".
    ''' </summary>
    Private Sub EditConfig_2_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange, EditConfig_2.CValueChange, EditConfig_9.CValueChange, EditConfig_8.CValueChange
        With CType(sender, EditConfig_)
            .CView = .CValue & "%(" & Format(.CValue * EditConfig_1.CValue / 1000, "0.0") & "V)"
        End With
    End Sub
    ''' <summary>
    ''' This does the same for the second group against EditConfig_11. EditConfig_12 and
    ''' EditConfig_15 are not in either group and get no such label.
    ''' </summary>
    Private Sub EditConfig_16_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_16.CValueChange, EditConfig_14.CValueChange, EditConfig_13.CValueChange, EditConfig_17.CValueChange
        With CType(sender, EditConfig_)
            .CView = .CValue & "%(" & Format(.CValue * EditConfig_11.CValue / 1000, "0.0") & "V)"
        End With
    End Sub
    ''' <summary>
    ''' A dependent's own handler runs only when that dependent changes, so a change to the base
    ''' must recompute all four labels here.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & Format(EditConfig_2.CValue * EditConfig_1.CValue / 1000, "0.0") & "V)"
        EditConfig_3.CView = EditConfig_3.CValue & "%(" & Format(EditConfig_3.CValue * EditConfig_1.CValue / 1000, "0.0") & "V)"
        EditConfig_8.CView = EditConfig_8.CValue & "%(" & Format(EditConfig_8.CValue * EditConfig_1.CValue / 1000, "0.0") & "V)"
        EditConfig_9.CView = EditConfig_9.CValue & "%(" & Format(EditConfig_9.CValue * EditConfig_1.CValue / 1000, "0.0") & "V)"
    End Sub


    ''' <summary>
    ''' This is the same refresh for the four controls computed against EditConfig_11.
    ''' </summary>
    Private Sub EditConfig_11_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_11.CValueChange
        EditConfig_14.CView = EditConfig_14.CValue & "%(" & Format(EditConfig_14.CValue * EditConfig_11.CValue / 1000, "0.0") & "V)"
        EditConfig_13.CView = EditConfig_13.CValue & "%(" & Format(EditConfig_13.CValue * EditConfig_11.CValue / 1000, "0.0") & "V)"
        EditConfig_17.CView = EditConfig_17.CValue & "%(" & Format(EditConfig_17.CValue * EditConfig_11.CValue / 1000, "0.0") & "V)"
        EditConfig_16.CView = EditConfig_16.CValue & "%(" & Format(EditConfig_16.CValue * EditConfig_11.CValue / 1000, "0.0") & "V)"

    End Sub

    ''' <summary>
    ''' The checkbox-to-panel pairings are 5→10, 2→4, 1→3, 3→5 and 4→6, and ReadValue setting the
    ''' boxes drives the initial panel states.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel10.Enabled = CheckBox5.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel5.Enabled = CheckBox3.Checked
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel6.Enabled = CheckBox4.Checked
    End Sub
End Class
