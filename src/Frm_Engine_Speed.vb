''' <summary>
''' Edits the engine-speed settings held in block 2 of Define.ContrConfig.RWConfigList by binding
''' four checkboxes, eleven EditConfig_ controls and a combo box to fixed ConfigList indices 4
''' through 19. Load fills the combo box and calls ReadValue, and WriteValue copies the controls
''' back with the same index mapping. WriteValue runs when the form closes, and whenever Enabled
''' changes while Define.ReadWriteFlag is false; with the flag set, a change re-reads the block
''' instead. RateSpeed is taken from ConfigList(2) before each read because the label handler uses
''' it to turn percentages into r/min.
''' </summary>
Public Class Frm_Engine_Speed

    ''' <summary>
    ''' Rated speed from ConfigList(2), used only by the label handler; it is 0 until Load or an
    ''' enabled change reads it, so any label built earlier shows 0r/min.
    ''' </summary>
    Private RateSpeed As UShort = 0
    Private Sub Frm_Engine_Speed_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag Then
            RateSpeed = Define.ContrConfig.RWConfigList(2).ConfigList(2).IndataValue
            ReadValue()
            ' Redraws the six percentage labels directly so that they use the refreshed RateSpeed,
            ' even if setting CValue raised no change event.
            For Each Ec As EditConfig_ In New EditConfig_() {EditConfig_1, EditConfig_3, EditConfig_5, EditConfig_6, EditConfig_8, EditConfig_9}
                EditConfig_1_myTrackBar1_ValueChange(Ec, EventArgs.Empty)
            Next
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Engine_Speed_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub


    Private Sub Frm_Engine_Speed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order of these items matters because ConfigList(5) stores the selected position;
        ' ReadValue must run after them, since SelectedIndex 0 or 1 is invalid on an empty list.
        ComboBox1.Items.Add(ParaSet.StrList.ActionType(0))
        ComboBox1.Items.Add(ParaSet.StrList.ActionType(1))

        ' Read before ReadValue so that change events raised while loading use the current rate.
        RateSpeed = Define.ContrConfig.RWConfigList(2).ConfigList(2).IndataValue
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' If one assignment fails, the ones after it are skipped, and those controls keep their
        ' previous values.
        Try
            With Define.ContrConfig.RWConfigList(2)
                CheckBox1.Checked = .ConfigList(6).IndataValue
                EditConfig_1.CValue = .ConfigList(7).IndataValue
                EditConfig_2.CValue = .ConfigList(8).IndataValue

                CheckBox2.Checked = .ConfigList(9).IndataValue
                EditConfig_3.CValue = .ConfigList(10).IndataValue
                EditConfig_4.CValue = .ConfigList(11).IndataValue

                CheckBox3.Checked = .ConfigList(12).IndataValue
                EditConfig_5.CValue = .ConfigList(13).IndataValue
                EditConfig_6.CValue = .ConfigList(14).IndataValue
                EditConfig_7.CValue = .ConfigList(15).IndataValue

                CheckBox4.Checked = .ConfigList(16).IndataValue
                EditConfig_8.CValue = .ConfigList(17).IndataValue
                EditConfig_9.CValue = .ConfigList(18).IndataValue
                EditConfig_10.CValue = .ConfigList(19).IndataValue

                EditConfig_11.CValue = .ConfigList(4).IndataValue
                ComboBox1.SelectedIndex = .ConfigList(5).IndataValue
            End With

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Must mirror ReadValue index for index. It has no Try, so failures reach FormClosed or
    ''' EnabledChanged.
    ''' </summary>
    Private Sub WriteValue()
        Dim RwConfig As RWConfig = Define.ContrConfig.RWConfigList(2)
        With RwConfig
            .ConfigList(6).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            .ConfigList(7).IndataValue = EditConfig_1.CValue
            .ConfigList(8).IndataValue = EditConfig_2.CValue

            .ConfigList(9).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            .ConfigList(10).IndataValue = EditConfig_3.CValue
            .ConfigList(11).IndataValue = EditConfig_4.CValue

            .ConfigList(12).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            .ConfigList(13).IndataValue = EditConfig_5.CValue
            .ConfigList(14).IndataValue = EditConfig_6.CValue
            .ConfigList(15).IndataValue = EditConfig_7.CValue

            .ConfigList(16).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            .ConfigList(17).IndataValue = EditConfig_8.CValue
            .ConfigList(18).IndataValue = EditConfig_9.CValue
            .ConfigList(19).IndataValue = EditConfig_10.CValue

            .ConfigList(4).IndataValue = EditConfig_11.CValue
            ' When nothing is selected, -1 is stored.
            .ConfigList(5).IndataValue = ComboBox1.SelectedIndex

        End With

    End Sub

    Private Sub EditConfig_1_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
              EditConfig_5.CValueChange, EditConfig_6.CValueChange, EditConfig_8.CValueChange, EditConfig_9.CValueChange, _
              EditConfig_1.CValueChange, EditConfig_3.CValueChange
        Dim Dv As EditConfig_ = CType(sender, EditConfig_)
        ' For example, CValue 33 with RateSpeed 1450 gives 478.5, and CLng rounds half to even, so
        ' the label shows "33%(478r/min)".
        Dv.CView = Dv.CValue & "%(" & CLng((Dv.CValue * RateSpeed) / 100) & "r/min)"
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Setting Checked in ReadValue also raises this event, so the panel follows the loaded
        ' state.
        Panel6.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel7.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel8.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel9.Enabled = CheckBox4.Checked
    End Sub
End Class
