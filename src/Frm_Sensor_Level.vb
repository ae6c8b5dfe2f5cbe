''' <summary>
''' Loads and saves a fixed set of sensor-level settings held in entry 9 of
''' ContrConfig.RWConfigList, using ConfigList indexes 95–96, 107–110 and 137–140 for two combo
''' boxes, two check boxes and six EditConfig controls. ReadValue fills the controls on load and
''' when the form is enabled or disabled while ReadWriteFlag is set. WriteValue copies the controls
''' back when that flag is clear and on close. Each check box enables its own panel, and Button1
''' opens the curve dialog for ComboBox1's choice.
''' </summary>
Public Class Frm_Sensor_Level
    ''' <summary>
    ''' Cleared at the start of every read and set when the read throws; while True, WriteValue does
    ''' nothing.
    ''' </summary>
    Private ReadFailed As Boolean
    ''' <summary>
    ''' 窗体激活时读取参数，失去焦点时写入参数
    ''' </summary>
    Private Sub Frm_Sensor_Level_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Enabling and disabling both raise this event, and the shared ReadWriteFlag, not Enabled,
        ' chooses the direction.
        If ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub
    ''' <summary>
    ''' 窗体关闭时，写入参数
    ''' </summary>
    Private Sub Frm_Sensor_Level_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    ''' <summary>
    ''' 窗体装载时，添加列表项目，读取所有参数
    ''' </summary>
    Private Sub Frm_Sensor_Level_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.AddRange(StrList.PercentageType)
        ComboBox2.Items.AddRange(StrList.SensorAction)
        ' The list items must exist before ReadValue runs, because setting SelectedIndex past the
        ' item count throws and ends the read.
        ReadValue()
    End Sub
    ''' <summary>
    ''' 读取参数
    ''' </summary>
    Private Sub ReadValue()
        ReadFailed = False
        Try

            ' One Try covers every field, so the first bad stored value stops loading the rest and
            ' shows a message; saving is then skipped.
            With ContrConfig.RWConfigList(9)
                ComboBox1.SelectedIndex = .ConfigList(95).IndataValue
                ComboBox2.SelectedIndex = .ConfigList(96).IndataValue

                CheckBox1.Checked = .ConfigList(107).IndataValue
                EditConfig_1.CValue = .ConfigList(108).IndataValue
                EditConfig_2.CValue = .ConfigList(109).IndataValue
                EditConfig_3.CValue = .ConfigList(110).IndataValue

                CheckBox2.Checked = .ConfigList(137).IndataValue
                EditConfig_4.CValue = .ConfigList(138).IndataValue
                EditConfig_5.CValue = .ConfigList(139).IndataValue
                EditConfig_6.CValue = .ConfigList(140).IndataValue

            End With
        Catch er As Exception
            ReadFailed = True
            MsgBox(er.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' 写入参数
    ''' </summary>
    Private Sub WriteValue()
        ' Without this check, default control values would overwrite stored values that were never
        ' loaded.
        If ReadFailed Then Exit Sub

        With ContrConfig.RWConfigList(9)
            ' A combo box with nothing selected stores -1.
            .ConfigList(95).IndataValue = ComboBox1.SelectedIndex
            .ConfigList(96).IndataValue = ComboBox2.SelectedIndex

            ' The check state is stored as 1 or 0.
            .ConfigList(107).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            .ConfigList(108).IndataValue = EditConfig_1.CValue
            .ConfigList(109).IndataValue = EditConfig_2.CValue
            .ConfigList(110).IndataValue = EditConfig_3.CValue

            .ConfigList(137).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            .ConfigList(138).IndataValue = EditConfig_4.CValue
            .ConfigList(139).IndataValue = EditConfig_5.CValue
            .ConfigList(140).IndataValue = EditConfig_6.CValue

        End With
    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' ReadValue also raises this event when it changes Checked, so the panel follows the
        ' loaded value.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The caption, curve type 2 and the combo box itself are placed in shared variables before
        ' the modal dialog opens.
        Curve_Caption = Me.Text
        Curve_Type = 2
        Curve_CommBox = ComboBox1

        Frm_curve.ShowDialog()
        Frm_curve.Close()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Only index 0 disables the button, so -1 (nothing selected) enables it.
        If ComboBox1.SelectedIndex = 0 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub
End Class
