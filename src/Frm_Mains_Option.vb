''' <summary>
''' Frequency track runs 100-750, i.e. tenths of Hz for 10.0-75.0.
''' </summary>
Public Class Frm_Mains_Option
    ''' <summary>
    ''' Set by ReadValue when any read throws, so that WriteValue then skips storing and controls
    ''' left partly filled do not overwrite the stored settings.
    ''' </summary>
    Private ReadFailed As Boolean

    Private Sub Frm_Mains_Option_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadWriteFlag picks the direction: True reloads the controls, False stores them.
        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Closing stores the controls once more, so edits are kept even if the form is never disabled
    ''' while ReadWriteFlag is False.
    ''' </summary>
    Private Sub Frm_Mains_Option_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Option_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ReadFailed = False
        Try
            Dim RWC As RWConfig
            RWC = ContrConfig.RWConfigList(BigConfig.市电设置)
            ' An index outside the combo's items throws here, which lands in the Catch, skips
            ' every later field and sets ReadFailed.
            ComboBox1.SelectedIndex = RWC.ConfigList(Config_Mains.市电供电系统).IndataValue
            EditConfig_1.CValue = RWC.ConfigList(Config_Mains.市电额定电压).IndataValue
            EditConfig_2.CValue = RWC.ConfigList(Config_Mains.市电额定频率).IndataValue
            EditConfig_3.CValue = RWC.ConfigList(Config_Mains.市电正常延时).IndataValue
            EditConfig_4.CValue = RWC.ConfigList(Config_Mains.市电异常延时).IndataValue
            ' Setting Checked raises CheckedChanged only when the value changes, so Panel3 keeps
            ' its current Enabled state if the stored flag already matches the box.
            CheckBox1.Checked = RWC.ConfigList(Config_Mains.市电电压互感器使能).IndataValue
            EditConfig_5.CValue = RWC.ConfigList(Config_Mains.市电电压互感器初级电压).IndataValue
            EditConfig_6.CValue = RWC.ConfigList(Config_Mains.市电电压互感器次级电压).IndataValue
            CheckBox2.Checked = RWC.ConfigList(Config_Mains.缺相监测使能).IndataValue
            CheckBox3.Checked = RWC.ConfigList(Config_Mains.逆相序监测使能).IndataValue
            ' Clearing the local only drops this method's reference; the RWConfigList entry is
            ' still there.
            RWC = Nothing
        Catch ex As Exception
            ReadFailed = True
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        ' After a failed read nothing is written, not even the fields that did load, until a later
        ' ReadValue succeeds.
        If ReadFailed Then Exit Sub
        Dim RWC As RWConfig
        RWC = ContrConfig.RWConfigList(BigConfig.市电设置)
        RWC.ConfigList(Config_Mains.市电供电系统).IndataValue = ComboBox1.SelectedIndex
        RWC.ConfigList(Config_Mains.市电额定电压).IndataValue = EditConfig_1.CValue
        RWC.ConfigList(Config_Mains.市电额定频率).IndataValue = EditConfig_2.CValue
        RWC.ConfigList(Config_Mains.市电正常延时).IndataValue = EditConfig_3.CValue
        RWC.ConfigList(Config_Mains.市电异常延时).IndataValue = EditConfig_4.CValue
        ' The check boxes are stored as 1 or 0, not as Boolean, matching how the other settings
        ' hold numbers.
        RWC.ConfigList(Config_Mains.市电电压互感器使能).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        RWC.ConfigList(Config_Mains.市电电压互感器初级电压).IndataValue = EditConfig_5.CValue
        RWC.ConfigList(Config_Mains.市电电压互感器次级电压).IndataValue = EditConfig_6.CValue
        RWC.ConfigList(Config_Mains.缺相监测使能).IndataValue = IIf(CheckBox2.Checked, 1, 0)
        RWC.ConfigList(Config_Mains.逆相序监测使能).IndataValue = IIf(CheckBox3.Checked, 1, 0)
        RWC = Nothing
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The transformer voltages apply only with the transformer enabled.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

End Class
