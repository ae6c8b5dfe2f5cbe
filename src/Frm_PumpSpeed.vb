''' <summary>
''' Binds the seventeen entries of configuration group 14 in Define.ContrConfig to five check boxes
''' and twelve value editors. ReadValue copies the stored entries into the controls and WriteValue
''' copies them back using the same index layout. The shared Define.ReadWriteFlag decides which way
''' EnabledChanged copies, and closing the form always writes. Each check box enables or disables
''' its own panel. Six editors show a percentage together with a speed worked out from RateSpeed,
''' which is loaded from entry 2 and then follows EditConfig_11.
''' </summary>
Public Class Frm_PumpSpeed
    ''' <summary>
    ''' Base speed for the r/min text. Being UShort, any value outside 0 to 65535 assigned here
    ''' raises an overflow.
    ''' </summary>
    Dim RateSpeed As UShort
    ''' <summary>
    ''' Runs both when the form is enabled and when it is disabled. A True flag reloads the controls
    ''' from the configuration, and False stores the controls into it.
    ''' </summary>
    Private Sub Frm_PumpSpeed_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Stores whatever the controls show at closing, so edits are kept even if EnabledChanged never
    ''' ran with the flag False.
    ''' </summary>
    Private Sub Frm_PumpSpeed_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_PumpSpeed_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filled before ReadValue so speed text built from it while the controls load does not use
        ' a zero base, which would show 0 r/min.
        RateSpeed = Define.ContrConfig.RWConfigList(14).ConfigList(2).IndataValue
        ReadValue()
    End Sub
    ''' <summary>
    ''' Entries 0, 3, 6, 9 and 13 are on/off flags. Each is followed by its values: 1–2, 4–5, 7–8,
    ''' 10–12 and 14–16. An error is reported in a message box rather than thrown, so the controls
    ''' after a failing entry stay unchanged.
    ''' </summary>
    Private Sub ReadValue()
        Try
            With Define.ContrConfig.RWConfigList(14)
                ' Only this flag is compared with 1. The other flags rely on Visual Basic's
                ' numeric-to-Boolean conversion, where any nonzero value checks the box.
                Me.CheckBox5.Checked = IIf(.ConfigList(0).IndataValue = 1, True, False)
                Me.EditConfig_12.CValue = .ConfigList(1).IndataValue
                Me.EditConfig_11.CValue = .ConfigList(2).IndataValue

                Me.CheckBox1.Checked = .ConfigList(3).IndataValue
                Me.EditConfig_1.CValue = .ConfigList(4).IndataValue
                Me.EditConfig_2.CValue = .ConfigList(5).IndataValue

                Me.CheckBox2.Checked = .ConfigList(6).IndataValue
                Me.EditConfig_3.CValue = .ConfigList(7).IndataValue
                Me.EditConfig_4.CValue = .ConfigList(8).IndataValue

                Me.CheckBox3.Checked = .ConfigList(9).IndataValue
                Me.EditConfig_5.CValue = .ConfigList(10).IndataValue
                Me.EditConfig_6.CValue = .ConfigList(11).IndataValue
                Me.EditConfig_7.CValue = .ConfigList(12).IndataValue

                Me.CheckBox4.Checked = .ConfigList(13).IndataValue
                Me.EditConfig_8.CValue = .ConfigList(14).IndataValue
                Me.EditConfig_9.CValue = .ConfigList(15).IndataValue
                Me.EditConfig_10.CValue = .ConfigList(16).IndataValue

            End With
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Uses ReadValue's index layout and stores flags as 1 or 0. It has no Try block, so a failed
    ''' assignment propagates to EnabledChanged or FormClosed.
    ''' </summary>
    Private Sub WriteValue()
        With Define.ContrConfig.RWConfigList(14)
            .ConfigList(0).IndataValue = IIf(Me.CheckBox5.Checked = True, 1, 0)
            .ConfigList(1).IndataValue = EditConfig_12.CValue
            .ConfigList(2).IndataValue = EditConfig_11.CValue

            .ConfigList(3).IndataValue = IIf(Me.CheckBox1.Checked = True, 1, 0)
            .ConfigList(4).IndataValue = EditConfig_1.CValue
            .ConfigList(5).IndataValue = EditConfig_2.CValue

            .ConfigList(6).IndataValue = IIf(Me.CheckBox2.Checked = True, 1, 0)
            .ConfigList(7).IndataValue = EditConfig_3.CValue
            .ConfigList(8).IndataValue = EditConfig_4.CValue

            .ConfigList(9).IndataValue = IIf(Me.CheckBox3.Checked = True, 1, 0)
            .ConfigList(10).IndataValue = EditConfig_5.CValue
            .ConfigList(11).IndataValue = EditConfig_6.CValue
            .ConfigList(12).IndataValue = EditConfig_7.CValue

            .ConfigList(13).IndataValue = IIf(Me.CheckBox4.Checked = True, 1, 0)
            .ConfigList(14).IndataValue = EditConfig_8.CValue
            .ConfigList(15).IndataValue = EditConfig_9.CValue
            .ConfigList(16).IndataValue = EditConfig_10.CValue

        End With
    End Sub

    ''' <summary>
    ''' Shared by the six percentage editors. For example, 50 at a RateSpeed of 1500 gives
    ''' 50*1500/100 = 750 and the text "50%(750r/min)". CLng rounds halves to even, so 25*1450/100 =
    ''' 362.5 shows as 362.
    ''' </summary>
    Private Sub EditConfig_1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_3.CValueChange, EditConfig_5.CValueChange, EditConfig_6.CValueChange, EditConfig_8.CValueChange, EditConfig_9.CValueChange

        Dim EditConfig As EditConfig_ = CType(sender, EditConfig_)
        EditConfig.CView = EditConfig.CValue & "%" & "(" & CLng(EditConfig.CValue * RateSpeed / 100) & "r/min)"
    End Sub

    ''' <summary>
    ''' This handler and the four below make a group's panel editable only while its check box is
    ''' on.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Panel6.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Panel7.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Me.Panel8.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Me.Panel9.Enabled = CheckBox4.Checked

    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Me.Panel4.Enabled = CheckBox5.Checked
    End Sub

    ''' <summary>
    ''' The per-editor handler only runs when an editor's own value changes, so a new base speed
    ''' must redo all six texts here. This list must match the one handled at
    ''' EditConfig_1_myTrackBar1_ValueChange.
    ''' </summary>
    Private Sub EditConfig_11_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_11.CValueChange
        RateSpeed = EditConfig_11.CValue
        Me.EditConfig_1.CView = Me.EditConfig_1.CValue & "%" & "(" & CLng(Me.EditConfig_1.CValue * RateSpeed / 100) & "r/min)"
        Me.EditConfig_3.CView = Me.EditConfig_3.CValue & "%" & "(" & CLng(Me.EditConfig_3.CValue * RateSpeed / 100) & "r/min)"
        Me.EditConfig_5.CView = Me.EditConfig_5.CValue & "%" & "(" & CLng(Me.EditConfig_5.CValue * RateSpeed / 100) & "r/min)"
        Me.EditConfig_6.CView = Me.EditConfig_6.CValue & "%" & "(" & CLng(Me.EditConfig_6.CValue * RateSpeed / 100) & "r/min)"
        Me.EditConfig_8.CView = Me.EditConfig_8.CValue & "%" & "(" & CLng(Me.EditConfig_8.CValue * RateSpeed / 100) & "r/min)"
        Me.EditConfig_9.CView = Me.EditConfig_9.CValue & "%" & "(" & CLng(Me.EditConfig_9.CValue * RateSpeed / 100) & "r/min)"
    End Sub
End Class
