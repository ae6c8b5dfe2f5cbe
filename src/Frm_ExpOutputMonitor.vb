' Shows the state of sixteen switching outputs on a timer. Each tick either darkens every output
' LED and restores the label texts saved at load, when a communication error flag is set, or
' rebuilds each label from the controller's output configuration and sets each LED from one status
' word. Load saves the designer label texts into OutputStr and starts the timer, and Timer1_Tick
' re-enables the timer after each pass.
Imports NorleNix.Mod_ComProtocol
Imports NorleNix.Define

Public Class Frm_ExpOutputMonitor

    ''' <summary>
    ''' Label texts as they stood at load, one per output (indexes 0 to 15), shown again while
    ''' communication data is in error.
    ''' </summary>
    Private OutputStr(15) As String

    Private Sub Frm_ExpOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '------监控输出口监控解锁-----
        Timer1.Enabled = False
        ComCmd.RModeConfig = True

        '-----监控数据处理----
        If ComData_Err Or Com_Err Then
            '控制器数据不处理,保持显示
            For Each eachCtrl As PictureBox In Me.Panel_Output.Controls
                ' The loop casts every control in Panel_Output to PictureBox, so the panel must
                ' hold only PictureBoxes.
                eachCtrl.Image = My.Resources.LED暗
            Next eachCtrl
            LblC_81.Text = OutputStr(0)
            LblC_82.Text = OutputStr(1)
            LblC_83.Text = OutputStr(2)
            LblC_84.Text = OutputStr(3)
            LblC_85.Text = OutputStr(4)
            LblC_86.Text = OutputStr(5)
            LblC_87.Text = OutputStr(6)
            LblC_88.Text = OutputStr(7)
            LblC_89.Text = OutputStr(8)
            LblC_810.Text = OutputStr(9)
            LblC_811.Text = OutputStr(10)
            LblC_812.Text = OutputStr(11)
            LblC_813.Text = OutputStr(12)
            LblC_814.Text = OutputStr(13)
            LblC_815.Text = OutputStr(14)
            LblC_816.Text = OutputStr(15)
        Else
            ' The second argument is the displayed output number, 1 to 16, in label order 81 to
            ' 816.
            LblC_81.Text = GetOutputString(Config_Output.开关量输出口2设置, 1)
            LblC_82.Text = GetOutputString(Config_Output.开关量输出口3设置, 2)
            LblC_83.Text = GetOutputString(Config_Output.开关量输出口4设置, 3)
            LblC_84.Text = GetOutputString(Config_Output.开关量输出口5设置, 4)
            LblC_85.Text = GetOutputString(Config_Output.开关量输出口6设置, 5)
            LblC_86.Text = GetOutputString(Config_Output.开关量输出口7设置, 6)
            LblC_87.Text = GetOutputString(Config_Output.开关量输出口8设置, 7)
            LblC_88.Text = GetOutputString(Config_Output.开关量输出口9设置, 8)
            LblC_89.Text = GetOutputString(Config_Output.开关量输出口10设置, 9)
            LblC_810.Text = GetOutputString(Config_Output.自定义时间段配置内容1延时输出时间, 10)
            LblC_811.Text = GetOutputString(Config_Output.自定义时间段配置内容1与输出有效类型, 11)
            LblC_812.Text = GetOutputString(Config_Output.自定义时间段配置内容2有效时间段, 12)
            LblC_813.Text = GetOutputString(Config_Output.自定义时间段配置内容2输出时间, 13)
            LblC_814.Text = GetOutputString(Config_Output.自定义时间段配置内容2与输出内容, 14)
            LblC_815.Text = GetOutputString(Config_Output.自定义时间段配置内容3延时输出时间, 15)
            LblC_816.Text = GetOutputString(Config_Output.自定义时间段配置内容3与输出有效类型, 16)
            '输出监控
            Common.LedDisplayN1(Pic_Output1, BitData(38), 0, True)
            Common.LedDisplayN1(Pic_Output2, BitData(38), 1, True)
            Common.LedDisplayN1(Pic_Output3, BitData(38), 2, True)
            Common.LedDisplayN1(Pic_Output4, BitData(38), 3, True)
            Common.LedDisplayN1(Pic_Output5, BitData(38), 4, True)
            Common.LedDisplayN1(Pic_Output6, BitData(38), 5, True)
            Common.LedDisplayN1(Pic_Output7, BitData(38), 6, True)
            Common.LedDisplayN1(Pic_Output8, BitData(38), 7, True)
            Common.LedDisplayN1(Pic_Output9, BitData(38), 8, True)
            Common.LedDisplayN1(Pic_Output10, BitData(38), 9, True)
            Common.LedDisplayN1(Pic_Output11, BitData(38), 10, True)
            Common.LedDisplayN1(Pic_Output12, BitData(38), 11, True)
            Common.LedDisplayN1(Pic_Output13, BitData(38), 12, True)
            Common.LedDisplayN1(Pic_Output14, BitData(38), 13, True)
            Common.LedDisplayN1(Pic_Output15, BitData(38), 14, True)
            Common.LedDisplayN1(Pic_Output16, BitData(38), 15, True)
        End If
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Takes the mode value of entry Index in configuration list 17 as an index into the output
    ''' name list, drops the name's first four characters and prefixes the two-digit ID and two
    ''' spaces; ID 3 with name "ABCDxyz" gives "03  xyz".
    ''' </summary>
    Private Function GetOutputString(ByVal Index As Mod_ComProtocol.Config_Output, ByVal ID As Byte) As String
        Dim strItem As String
        strItem = ParaSet.StrList.Output(ContrMonitor.RWConfigList(17).ConfigList(Index).ModValue)
        ' Mid starts at character 5, so the name needs at least four characters, or the length
        ' argument turns negative and Mid raises an error.
        strItem = Format(ID, "00") & "  " & Mid(strItem, 5, strItem.Length - 4)
        Return strItem
    End Function


    Private Sub Frm_ExpOutputMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enabling the timer before the texts are saved still leaves them saved before the first
        ' tick, since the tick runs on the same UI thread and cannot fire until Load returns.
        Me.Timer1.Enabled = True

        OutputStr(0) = LblC_81.Text
        OutputStr(1) = LblC_82.Text
        OutputStr(2) = LblC_83.Text
        OutputStr(3) = LblC_84.Text
        OutputStr(4) = LblC_85.Text
        OutputStr(5) = LblC_86.Text
        OutputStr(6) = LblC_87.Text
        OutputStr(7) = LblC_88.Text
        OutputStr(8) = LblC_89.Text
        OutputStr(9) = LblC_810.Text
        OutputStr(10) = LblC_811.Text
        OutputStr(11) = LblC_812.Text
        OutputStr(12) = LblC_813.Text
        OutputStr(13) = LblC_814.Text
        OutputStr(14) = LblC_815.Text
        OutputStr(15) = LblC_816.Text
    End Sub
End Class
