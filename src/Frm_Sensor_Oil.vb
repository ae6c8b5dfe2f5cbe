''' <summary>
''' A form that shows and edits nine entries of ContrConfig.RWConfigList(9).ConfigList through two
''' combo boxes, two check boxes and five EditConfig_ controls. Load fills the combo lists and then
''' calls ReadValue to copy stored values into the controls. WriteValue copies them back when the
''' form closes, or when Enabled changes while ReadWriteFlag is False. The ReadFailed field links
''' the two methods: after a failed read, nothing is written back.
''' </summary>
Public Class Frm_Sensor_Oil
    ''' <summary>
    ''' Set by ReadValue and checked by WriteValue, so controls that were only partly filled never
    ''' overwrite the stored entries.
    ''' </summary>
    Private ReadFailed As Boolean

    ''' <summary>
    ''' ReadWriteFlag chooses the direction: True reloads the controls from the configuration, and
    ''' False stores them.
    ''' </summary>
    Private Sub Frm_Sensor_Oil_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Sensor_Oil_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Sensor_Oil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must exist before ReadValue runs, because setting a SelectedIndex beyond the
        ' item count throws and the read is marked as failed.
        ComboBox1.Items.AddRange(StrList.PressureType)
        ComboBox2.Items.AddRange(StrList.SensorAction)
        ReadValue()
    End Sub
    Private Sub ReadValue()
        ReadFailed = False
        Try
            With ContrConfig.RWConfigList(9)

                ComboBox1.SelectedIndex = .ConfigList(52).IndataValue
                ComboBox2.SelectedIndex = .ConfigList(53).IndataValue
                ' The numeric entry converts implicitly, so any nonzero value checks the box.
                CheckBox1.Checked = .ConfigList(57).IndataValue
                EditConfig_1.CValue = .ConfigList(58).IndataValue
                EditConfig_2.CValue = .ConfigList(59).IndataValue
                CheckBox2.Checked = .ConfigList(64).IndataValue
                EditConfig_3.CValue = .ConfigList(65).IndataValue
                EditConfig_4.CValue = .ConfigList(66).IndataValue
                EditConfig_5.CValue = .ConfigList(67).IndataValue

            End With
        Catch ex As Exception
            ReadFailed = True
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        If ReadFailed Then Exit Sub
        With ContrConfig.RWConfigList(9)
            ' CType to UShort accepts 0 to 65535. A value outside that range, such as -1 for no
            ' selection, raises an OverflowException here.
            .ConfigList(52).IndataValue = CType(ComboBox1.SelectedIndex, UShort)
            .ConfigList(53).IndataValue = CType(ComboBox2.SelectedIndex, UShort)
            ' A check box is stored as 1 or 0, which matches how ReadValue reads it.
            .ConfigList(57).IndataValue = CType(IIf(CheckBox1.Checked, 1, 0), UShort)
            .ConfigList(58).IndataValue = CType(EditConfig_1.CValue, UShort)
            .ConfigList(59).IndataValue = CType(EditConfig_2.CValue, UShort)
            .ConfigList(64).IndataValue = CType(IIf(CheckBox2.Checked, 1, 0), UShort)
            .ConfigList(65).IndataValue = CType(EditConfig_3.CValue, UShort)
            .ConfigList(66).IndataValue = CType(EditConfig_4.CValue, UShort)
            .ConfigList(67).IndataValue = CType(EditConfig_5.CValue, UShort)

        End With

    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Because this also fires when ReadValue changes Checked, the panel follows the stored
        ' value on load.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The dialog gets its caption, type 1 and the pressure-type combo through shared
        ' variables, so these must be set before ShowDialog.
        Curve_Caption = Me.Text
        Curve_Type = 1
        Curve_CommBox = ComboBox1
        Frm_curve.ShowDialog()
        Frm_curve.Close()
    End Sub

    ''' <summary>
    ''' Only controls 1, 3 and 4 get the unit view. For example, 200 gives "200kPa(29.0Psi,2.0Bar)",
    ''' from 200 × 0.145 and 200 / 100.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange, EditConfig_1.CValueChange, EditConfig_4.CValueChange
        Dim p As EditConfig_ = CType(sender, EditConfig_)
        With p
            p.CView = p.CValue & "kPa(" & Format(p.CValue * 0.145, "0.0#") & "Psi," & Format(p.CValue / 100, "0.0#") & "Bar)"
        End With
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 0 disables the curve button, and every other selection enables it.
        If ComboBox1.SelectedIndex = 0 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

End Class
