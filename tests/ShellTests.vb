''' <summary>
''' Jobs 3, 4 and 5 from FrmMain's menus and tool bar: language, model and New, and the port
''' settings the link uses.
''' </summary>
<Collection("Simulator")>
Public Class ShellTests

    <Fact>
    Public Sub LanguageMenuReloadsMenusTreeAndTexts()
        ' The default OK answerer runs only to collect the texts of any message box, so the check
        ' at the end can prove that switching language raises none.
        Using answers As New Ui()
            Dim main As FrmMain = Ui.Main()
            main.EnglishToolStripMenuItem.PerformClick()
            ' Each language item sets the Language setting and picks the controller description by
            ' suffix, so the menu texts and tree come from that file.
            Assert.Equal(1, SysSetting.Language)
            Assert.Equal("APC715_E", ContrConfig.XmlName)
            Assert.Equal("File(&F)", main.FileMenu.Text)
            ' The shared Info text table is reloaded along with the menus, not just the form's own
            ' captions.
            Assert.Equal("Not connected", Common.Info(ParaSet.info_Text.未连接))
            main.ChineseTWToolStripMenuItem.PerformClick()
            Assert.Equal("APC715_TW", ContrConfig.XmlName)
            Assert.Equal("連接(&E)", main.ConnectMenu.Text)
            main.ChineseToolStripMenuItem.PerformClick()
            Assert.Equal("APC715_C", ContrConfig.XmlName)
            Assert.Equal("文件(&F)", main.FileMenu.Text)
            Assert.Empty(answers.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub NewModelItemSwitchesModelOnlyWhenConfirmed()
        Dim main As FrmMain = Ui.Main()
        ' Cancel refuses the switch; Pump gives the window loop time to finish after the answered
        ' box closes.
        Using answers As New Ui(DialogResult.Cancel)
            main.APC716ToolStripMenuItem1.PerformClick()
            Ui.Pump(0.5)
        End Using
        Assert.Equal("APC715", ContrConfig.Name)
        ' Both model menus share one check state: the 715 item stays checked after a refused
        ' switch.
        Assert.True(main.APC715ToolStripMenuItem.Checked)
        Using answers As New Ui(DialogResult.OK)
            main.APC716ToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("APC716", ContrConfig.Name)
        Assert.Equal("APC716", SysSetting.ModName)
        Assert.True(main.APC716ToolStripMenuItem1.Checked)
        ' Switching back leaves APC715 in place for the tests that follow.
        Using answers As New Ui(DialogResult.OK)
            main.APC715ToolStripMenuItem1.PerformClick()
        End Using
        Assert.Equal("APC715", ContrConfig.Name)
    End Sub

    <Fact>
    Public Sub PortBoxesSetWhatTheLinkUses()
        Dim main As FrmMain = Ui.Main()
        ' The baud box holds strings; parity index 2 becomes CheckBit 2 (Even) and stop index 1
        ' becomes StopBit 2 (Two).
        main.ToolStripComboBox1.SelectedItem = "4800"
        main.ToolStripComboBox2.SelectedIndex = 2
        main.ToolStripComboBox3.SelectedIndex = 1
        main.ToolStripTextBox3.SelectedItem = 7
        Assert.Equal(4800, SysSetting.BaudRate)
        Assert.Equal(2, SysSetting.CheckBit)
        Assert.Equal(2, SysSetting.StopBit)
        Assert.Equal(7, APC.Common.ModAddr)
        ' The settings change at once, but the serial port takes them only when the shell's timer
        ' next runs, hence the one-second pump.
        Ui.Pump(1)
        Assert.Equal(4800, APC.Common.COM.BaudRate)
        Assert.Equal(IO.Ports.Parity.Even, APC.Common.COM.Parity)
        Assert.Equal(IO.Ports.StopBits.Two, APC.Common.COM.StopBits)
        ' Restores 9600 baud, the first parity and stop entries and address 1 for later tests.
        main.ToolStripComboBox1.SelectedItem = "9600"
        main.ToolStripComboBox2.SelectedIndex = 0
        main.ToolStripComboBox3.SelectedIndex = 0
        main.ToolStripTextBox3.SelectedItem = 1
    End Sub
End Class
