' Drives the maintenance form's schedule previews and label inputs. Five groups each have a
' clock-type combo box, a base hour spinner (nudTimeN) and two offset spinners (nudTimeNA,
' nudTimeNB), and they feed NumDValueChanged. That method adds an hour count to the shared
' controllerClock value and writes the resulting hour into a label, or hides the label when the
' combo is at index 0. A spinner change refreshes one label, a combo change refreshes its group's
' three labels, and each Timer1 tick calls GetContrClock and then refreshes all fifteen. Five text
' boxes share placeholder handling gated on the frmLoad flag, and five check boxes each enable one
' panel.
Partial Public Class Frm_Maintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 定时维护下一次执行时间
    ''' </summary>
    ''' <param name="comClockType">下拉框：每日维护、每周维护、每月维护及无</param>
    ''' <param name="numTime">维护时间（小时）</param>
    ''' <param name="lblDisplay">显示实际文本框</param>
    Private Sub NumDValueChanged(ByVal comClockType As ComboBox, ByVal numTime As Short, ByRef lblDisplay As Label)
        ' Index 0 of the combo hides the label instead of computing a time; every other index
        ' shows it, so all non-zero choices share the same preview formula.
        If comClockType.SelectedIndex = 0 Then
            lblDisplay.Visible = False
        Else
            Dim ctUpdate As DateTime

            ' numTime arrives as a Short, so the callers' Decimal spinner differences are
            ' converted on the way in. A negative value, such as base 2 minus offset 5 giving -3,
            ' moves the preview earlier than controllerClock.
            ctUpdate = DateAdd(DateInterval.Hour, numTime, controllerClock)
            ' Minutes and seconds are dropped: with controllerClock at 14:35 and numTime 3,
            ' ctUpdate is 17:35 and the label shows the date followed by 17:00:00. ctUpdate.Date
            ' carries a midnight time, which CStr leaves out, and the hour is not zero-padded, so
            ' nine o'clock shows as 9:00:00.
            lblDisplay.Text = CStr(ctUpdate.Date) & " " & CStr(ctUpdate.Hour) & ":00:00"
            lblDisplay.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The five label text boxes share this handler, and the sender, cast to TextBox, identifies
    ''' which one lost focus.
    ''' </summary>
    Private Sub txtBQ1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
txtBQ1.LostFocus, txtBQ5.LostFocus, txtBQ4.LostFocus, txtBQ3.LostFocus, txtBQ2.LostFocus

        Dim dtg As TextBox
        ' Focus changes that happen before frmLoad is True are ignored, so filling the boxes
        ' during loading does not trigger placeholder handling.
        If Not frmLoad Then Exit Sub
        dtg = sender
        ' A blank or whitespace-only entry, or one still equal to the prompt, is reset to the
        ' prompt text and drawn in gray (124,124,124) so it reads as a hint rather than a value.
        If Trim(dtg.Text) = "" Or dtg.Text = Common.Info(ParaSet.info_Text.输入维护标签) Then
            dtg.Text = Common.Info(ParaSet.info_Text.输入维护标签)
            dtg.ForeColor = System.Drawing.Color.FromArgb(124, 124, 124)
        End If
    End Sub

    Private Sub txtBQ1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
 txtBQ1.MouseClick, txtBQ5.MouseClick, txtBQ4.MouseClick, txtBQ3.MouseClick, txtBQ2.MouseClick
        Dim dtg As TextBox
        If Not frmLoad Then Exit Sub
        dtg = sender
        ' Only the exact prompt text is cleared and switched to black; text the user typed is left
        ' untouched by a click.
        If dtg.Text = Common.Info(ParaSet.info_Text.输入维护标签) Then
            ' Assigning Text here raises TextChanged, which then passes the empty string to the
            ' byte check.
            dtg.Text = ""
            dtg.ForeColor = Color.Black
        End If
    End Sub

    Private Sub txtBQ1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
txtBQ1.TextChanged, txtBQ5.TextChanged, txtBQ4.TextChanged, txtBQ3.TextChanged, txtBQ2.TextChanged
        Dim dtg As TextBox
        If Not frmLoad Then Exit Sub
        dtg = sender
        ' The prompt text is excluded, so only user input reaches Common.ChkTxtMaxByte with the
        ' limit 18; the prompt written back by the LostFocus handler never goes through the check.
        If dtg.Text <> Common.Info(ParaSet.info_Text.输入维护标签) Then
            Common.ChkTxtMaxByte(dtg, 18)
        End If

    End Sub

#Region "所有时间设置"
    ''' <summary>
    ''' Each spinner handler recomputes only its own label: an A or B offset previews nudTimeN minus
    ''' that offset's hours, while the base spinner previews nudTimeN itself. Unlike the combo
    ''' handlers, these run without the frmLoad check.
    ''' </summary>
    Private Sub nudTime2A_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime2A.ValueChanged
        NumDValueChanged(cboClockType2, nudTime2.Value - nudTime2A.Value, lblWH_Time2A)
    End Sub
    Private Sub nudTime1B_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime1B.ValueChanged
        NumDValueChanged(cboClockType1, nudTime1.Value - nudTime1B.Value, lblWH_Time1B)
    End Sub

    ''' <summary>
    ''' A change to the base spinner refreshes only lblWH_Time2; the A and B labels, which also
    ''' depend on nudTime2, are only recomputed on the next Timer1 tick or combo change.
    ''' </summary>
    Private Sub nudTime2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime2.ValueChanged
        NumDValueChanged(cboClockType2, nudTime2.Value, lblWH_Time2)
    End Sub
    Private Sub nudTime2B_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime2B.ValueChanged
        NumDValueChanged(cboClockType2, nudTime2.Value - nudTime2B.Value, lblWH_Time2B)
    End Sub
    Private Sub nudTime3B_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime3B.ValueChanged
        NumDValueChanged(cboClockType3, nudTime3.Value - nudTime3B.Value, lblWH_Time3B)
    End Sub
    Private Sub nudTime3A_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime3A.ValueChanged
        NumDValueChanged(cboClockType3, nudTime3.Value - nudTime3A.Value, lblWH_Time3A)
    End Sub
    Private Sub nudTime4A_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime4A.ValueChanged
        NumDValueChanged(cboClockType4, nudTime4.Value - nudTime4A.Value, lblWH_Time4A)
    End Sub
    Private Sub nudTime4B_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime4B.ValueChanged
        NumDValueChanged(cboClockType4, nudTime4.Value - nudTime4B.Value, lblWH_Time4B)
    End Sub
    Private Sub nudTime5B_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime5B.ValueChanged
        NumDValueChanged(cboClockType5, nudTime5.Value - nudTime5B.Value, lblWH_Time5B)
    End Sub
    Private Sub nudTime5A_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime5A.ValueChanged
        NumDValueChanged(cboClockType5, nudTime5.Value - nudTime5A.Value, lblWH_Time5A)
    End Sub
    Private Sub nudTime5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime5.ValueChanged
        NumDValueChanged(cboClockType5, nudTime5.Value, lblWH_Time5)
    End Sub
    Private Sub nudTime4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime4.ValueChanged
        NumDValueChanged(cboClockType4, nudTime4.Value, lblWH_Time4)
    End Sub
    Private Sub nudTime3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime3.ValueChanged
        NumDValueChanged(cboClockType3, nudTime3.Value, lblWH_Time3)
    End Sub
    Private Sub nudTime1A_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime1A.ValueChanged
        NumDValueChanged(cboClockType1, nudTime1.Value - nudTime1A.Value, lblWH_Time1A)
    End Sub
#End Region

#Region "所有下拉框的设置"
    ''' <summary>
    ''' Switching the clock type can move the labels between hidden (index 0) and shown, so all
    ''' three labels of group 1 are recomputed; the frmLoad check skips this while the form is
    ''' loading.
    ''' </summary>
    Private Sub cboClockType1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClockType1.SelectedIndexChanged
        If Not frmLoad Then Exit Sub
        NumDValueChanged(cboClockType1, nudTime1.Value - nudTime1A.Value, lblWH_Time1A)
        NumDValueChanged(cboClockType1, nudTime1.Value, lblWH_Time1)
        NumDValueChanged(cboClockType1, nudTime1.Value - nudTime1B.Value, lblWH_Time1B)
    End Sub

    Private Sub cboClockType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClockType2.SelectedIndexChanged
        If Not frmLoad Then Exit Sub
        NumDValueChanged(cboClockType2, nudTime2.Value, lblWH_Time2)
        NumDValueChanged(cboClockType2, nudTime2.Value - nudTime2A.Value, lblWH_Time2A)
        NumDValueChanged(cboClockType2, nudTime2.Value - nudTime2B.Value, lblWH_Time2B)
    End Sub

    Private Sub cboClockType3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClockType3.SelectedIndexChanged
        If Not frmLoad Then Exit Sub
        NumDValueChanged(cboClockType3, nudTime3.Value, lblWH_Time3)
        NumDValueChanged(cboClockType3, nudTime3.Value - nudTime3A.Value, lblWH_Time3A)
        NumDValueChanged(cboClockType3, nudTime3.Value - nudTime3B.Value, lblWH_Time3B)
    End Sub

    Private Sub cboClockType4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClockType4.SelectedIndexChanged
        If Not frmLoad Then Exit Sub
        NumDValueChanged(cboClockType4, nudTime4.Value, lblWH_Time4)
        NumDValueChanged(cboClockType4, nudTime4.Value - nudTime4A.Value, lblWH_Time4A)
        NumDValueChanged(cboClockType4, nudTime4.Value - nudTime4B.Value, lblWH_Time4B)
    End Sub

    Private Sub cboClockType5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClockType5.SelectedIndexChanged
        If Not frmLoad Then Exit Sub
        NumDValueChanged(cboClockType5, nudTime5.Value, lblWH_Time5)
        NumDValueChanged(cboClockType5, nudTime5.Value - nudTime5A.Value, lblWH_Time5A)
        NumDValueChanged(cboClockType5, nudTime5.Value - nudTime5B.Value, lblWH_Time5B)
    End Sub
#End Region

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' GetContrClock runs before the fifteen refreshes below, three per group for groups 1 to
        ' 5, which all read controllerClock, so every preview is re-evaluated on each tick even
        ' when no control has changed.
        GetContrClock()
        NumDValueChanged(cboClockType1, nudTime1.Value - nudTime1A.Value, lblWH_Time1A)
        NumDValueChanged(cboClockType1, nudTime1.Value, lblWH_Time1)
        NumDValueChanged(cboClockType1, nudTime1.Value - nudTime1B.Value, lblWH_Time1B)
        NumDValueChanged(cboClockType2, nudTime2.Value, lblWH_Time2)
        NumDValueChanged(cboClockType2, nudTime2.Value - nudTime2A.Value, lblWH_Time2A)
        NumDValueChanged(cboClockType2, nudTime2.Value - nudTime2B.Value, lblWH_Time2B)
        NumDValueChanged(cboClockType3, nudTime3.Value, lblWH_Time3)
        NumDValueChanged(cboClockType3, nudTime3.Value - nudTime3A.Value, lblWH_Time3A)
        NumDValueChanged(cboClockType3, nudTime3.Value - nudTime3B.Value, lblWH_Time3B)
        NumDValueChanged(cboClockType4, nudTime4.Value, lblWH_Time4)
        NumDValueChanged(cboClockType4, nudTime4.Value - nudTime4A.Value, lblWH_Time4A)
        NumDValueChanged(cboClockType4, nudTime4.Value - nudTime4B.Value, lblWH_Time4B)
        NumDValueChanged(cboClockType5, nudTime5.Value, lblWH_Time5)
        NumDValueChanged(cboClockType5, nudTime5.Value - nudTime5A.Value, lblWH_Time5A)
        NumDValueChanged(cboClockType5, nudTime5.Value - nudTime5B.Value, lblWH_Time5B)
    End Sub

    Private Sub chkWH1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWH1.CheckedChanged
        ' Each check box enables one panel, offset by three: chkWH1 drives Panel4, up through
        ' chkWH5 driving Panel8. Clearing the box disables every control inside that panel.
        Panel4.Enabled = chkWH1.Checked
    End Sub

    Private Sub chkWH2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWH2.CheckedChanged
        Panel5.Enabled = chkWH2.Checked
    End Sub

    Private Sub chkWH3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWH3.CheckedChanged
        Panel6.Enabled = chkWH3.Checked
    End Sub

    Private Sub chkWH4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWH4.CheckedChanged
        Panel7.Enabled = chkWH4.Checked
    End Sub

    Private Sub chkWH5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWH5.CheckedChanged
        Panel8.Enabled = chkWH5.Checked
    End Sub
End Class
