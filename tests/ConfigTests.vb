''' <summary>
''' Jobs 7 and 10: reading the configuration from the controller, writing an edit back behind the
''' login, and a file saved after a read opening again with the same values and strings.
''' </summary>
<Collection("Simulator")>
Public Class ConfigTests

    Private ReadOnly sim As Simulator

    Public Sub New(ByVal sim As Simulator)
        Me.sim = sim
    End Sub

    ''' <summary>
    ''' Each character's code plus 6, written in hex with no padding. For "88", 56 + 6 = 62 gives
    ''' "3E3E". The write test stores the engineer password in this form and then types the plain
    ''' "88".
    ''' </summary>
    Private Shared Function Encode(ByVal pw As String) As String
        Return String.Concat(pw.Select(Function(c) Hex(Asc(c) + 6)))
    End Function

    ''' <summary>
    ''' Waits up to 15 for FrmMain's status label to end with the model name, which means the link
    ''' is up and the APC715 has been identified.
    ''' </summary>
    Private Shared Function Connected(ByVal main As FrmMain) As FrmMain
        Ui.Pump(15, Function() main.ToolStripStatusLabel2.Text.EndsWith("APC715"))
        Return main
    End Function

    <Fact>
    Public Sub ReadsEditsAndWritesBehindTheLogin()
        Using answers As New Ui()
            Dim main As FrmMain = Connected(Ui.Main())
            ' The read that follows is expected to put 7 into the 开机延时 item, so register 350 is
            ' where the simulator holds that item.
            sim.Write(350, 7)
            main.ReadToolStripButton.PerformClick()
            ' The read is over once ComCmd.RConfig has been cleared again.
            Ui.Pump(8, Function() Not ComCmd.RConfig)
            Dim delay As Config = ContrConfig.RWConfigList(BigConfig.状态延时).ConfigList(Config_State.开机延时)
            Assert.Equal(7, delay.IndataValue)
            Assert.Contains(Common.Info(ParaSet.info_Text.读取配置完成), String.Join("|", answers.Texts))

            SysSetting.EngineerPw = Encode("88")
            OperatePower = 0
            delay.IndataValue = 12
            ' Answers are queued in order. "1" must draw the wrong-password message. "88" must
            ' then leave OperatePower at 4 and register 350 at 12.
            answers.Passwords.Enqueue("1")
            answers.Passwords.Enqueue("88")
            main.WriteToolStripButton.PerformClick()
            Ui.Pump(10, Function() Not ComCmd.WConfig)
            Assert.Contains(Common.Info(ParaSet.info_Text.密码错误或无权操作), String.Join("|", answers.Texts))
            Assert.Equal(4, OperatePower)
            Assert.Contains("""350"": 12", sim.Dump())
        End Using
    End Sub

    <Fact>
    Public Sub SavedFileOpensWithTheSameValuesAndStrings()
        Using answers As New Ui()
            Dim main As FrmMain = Ui.Main()
            ' Adding ".xml" gives a path other than the empty temp file, and the save creates it.
            Dim file As String = Path.GetTempFileName() & ".xml"
            ContrConfig.RWConfigList(BigConfig.状态延时).ConfigList(0).IndataValue = 135
            Config_string.传感器1字符串 = "Oil temp"
            main.ToolStripTextBox4.Text = file
            main.SaveToolStripButton.PerformClick()
            Assert.Contains(Common.Info(ParaSet.info_Text.文件保存成功), String.Join("|", answers.Texts))

            ' Clearing the value before loading shows that the 135 asserted below comes from the
            ' file.
            ContrConfig.RWConfigList(BigConfig.状态延时).ConfigList(0).IndataValue = 0
            ' An upper bound of Length - 2 gives one slot fewer than DisplayString has names.
            Dim loaded([Enum].GetNames(GetType(DisplayString)).Length - 2) As String
            Assert.True(ContrConfig.LoadConfigs(file, loaded))
            Assert.Equal(135, ContrConfig.RWConfigList(BigConfig.状态延时).ConfigList(0).IndataValue)
            Assert.Equal("Oil temp", loaded(DisplayString.传感器1字符串))
            ' A controller of another name must refuse the same file.
            Assert.False(New Controller("APC716", "APC716_C").LoadConfigs(file, loaded))
        End Using
    End Sub
End Class
