''' <summary>
''' A form that moves thirteen timing values between the RWConfig entry at BigConfig.状态延时 and the
''' controls EditConfig_1 to EditConfig_13, each control paired with one Config_State index.
''' ReadValue copies each entry's IndataValue into the CValue of its control, and WriteValue copies
''' the values back with the same pairing. Loading the form reads the values, and closing it writes
''' them. Each change of Enabled either reads or writes, depending on the shared ReadWriteFlag.
''' </summary>
Public Class Frm_StateDelay

    ''' <summary>
    ''' When Enabled toggles, a True ReadWriteFlag refreshes the controls from configuration, and
    ''' False pushes the control values into configuration, so the flag must be set before Enabled
    ''' is changed.
    ''' </summary>
    Private Sub Frm_StateDelay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Closing writes unconditionally, so edits still sitting in the controls are stored even if
    ''' Enabled never changed.
    ''' </summary>
    Private Sub Frm_StateDelay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_StateDelay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadValue()
    End Sub

    ''' <summary>
    ''' If an entry cannot be read, a critical message box names the form and this method, and the
    ''' controls after the failing one keep their previous values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Dim RWC As RWConfig
            RWC = ContrConfig.RWConfigList(BigConfig.状态延时)
            '开机定时器
            EditConfig_1.CValue = RWC.ConfigList(Config_State.开机延时).IndataValue
            EditConfig_2.CValue = RWC.ConfigList(Config_State.预热时间).IndataValue
            EditConfig_3.CValue = RWC.ConfigList(Config_State.起动时间).IndataValue
            EditConfig_4.CValue = RWC.ConfigList(Config_State.起动间隔时间).IndataValue
            EditConfig_5.CValue = RWC.ConfigList(Config_State.安全运行时间).IndataValue
            EditConfig_6.CValue = RWC.ConfigList(Config_State.开机怠速时间).IndataValue
            EditConfig_7.CValue = RWC.ConfigList(Config_State.高速暖机时间).IndataValue
            '停机定时器
            EditConfig_8.CValue = RWC.ConfigList(Config_State.停机延时).IndataValue
            EditConfig_9.CValue = RWC.ConfigList(Config_State.高速散热时间).IndataValue
            EditConfig_10.CValue = RWC.ConfigList(Config_State.停机怠速时间).IndataValue
            EditConfig_11.CValue = RWC.ConfigList(Config_State.得电停机时间).IndataValue
            EditConfig_12.CValue = RWC.ConfigList(Config_State.机组停稳时间).IndataValue
            EditConfig_13.CValue = RWC.ConfigList(Config_State.机组停稳后时间).IndataValue

            RWC = Nothing
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Has no Try block, so an exception here reaches the Enabled or FormClosed handler that called
    ''' it, and entries after the failing one are left unchanged.
    ''' </summary>
    Private Sub WriteValue()
        Dim RWC As RWConfig
        RWC = ContrConfig.RWConfigList(BigConfig.状态延时)
        '开机定时器
        RWC.ConfigList(Config_State.开机延时).IndataValue = EditConfig_1.CValue
        RWC.ConfigList(Config_State.预热时间).IndataValue = EditConfig_2.CValue
        RWC.ConfigList(Config_State.起动时间).IndataValue = EditConfig_3.CValue
        RWC.ConfigList(Config_State.起动间隔时间).IndataValue = EditConfig_4.CValue
        RWC.ConfigList(Config_State.安全运行时间).IndataValue = EditConfig_5.CValue
        RWC.ConfigList(Config_State.开机怠速时间).IndataValue = EditConfig_6.CValue
        RWC.ConfigList(Config_State.高速暖机时间).IndataValue = EditConfig_7.CValue
        '停机定时器
        RWC.ConfigList(Config_State.停机延时).IndataValue = EditConfig_8.CValue
        RWC.ConfigList(Config_State.高速散热时间).IndataValue = EditConfig_9.CValue
        RWC.ConfigList(Config_State.停机怠速时间).IndataValue = EditConfig_10.CValue
        RWC.ConfigList(Config_State.得电停机时间).IndataValue = EditConfig_11.CValue
        RWC.ConfigList(Config_State.机组停稳时间).IndataValue = EditConfig_12.CValue
        RWC.ConfigList(Config_State.机组停稳后时间).IndataValue = EditConfig_13.CValue


        RWC = Nothing
    End Sub

    Private Sub EditConfig_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.Load

    End Sub

    Private Sub EditConfig_15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
