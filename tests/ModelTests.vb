''' <summary>
''' Job 13: a controller reporting another model switches the program to that model's library,
''' which connects, shows its tree and opens its pages, and those pages read and write.
''' </summary>
<Collection("Simulator")>
Public Class ModelTests

    Private ReadOnly sim As Simulator

    Public Sub New(ByVal sim As Simulator)
        Me.sim = sim
    End Sub

    <Fact>
    Public Sub Apc615ControllerSwitchesToItsTreeAndPages()
        Using answers As New Ui()
            Dim main As FrmMain = Ui.Main()
            Ui.Pump(15, Function() main.ToolStripStatusLabel2.Text.EndsWith("APC715"))
            sim.Write(217, 615)
            Ui.Pump(15, Function() ContrConfig.Name = "APC615" AndAlso main.ToolStripStatusLabel2.Text.EndsWith("APC615"))
            Assert.Equal(Common.Info(ParaSet.info_Text.已连接) & "-APC615", main.ToolStripStatusLabel2.Text)
            Assert.Equal("APC615", ContrConfig.Name)
            Assert.Equal(3, main.TreeView1.Nodes.Count)
            Dim pages As New List(Of String)
            For Each root As TreeNode In main.TreeView1.Nodes
                For Each node As TreeNode In root.Nodes
                    main.TreeView1.SelectedNode = node
                    pages.Add(Define.fr.GetType().Name)
                Next
            Next
            Assert.Equal({"FPC615_Frm_Sensor_Press", "FPC615_Frm_GensState", "FPC615_Frm_Maintenance"}, pages)
            Assert.Empty(answers.Texts)
            ' Back to the APC715 for the tests after this one.
            sim.Write(217, 715)
            Ui.Pump(15, Function() ContrConfig.Name = "APC715")
        End Using
    End Sub

    <Fact>
    Public Sub Apc615MaintenancePageReadsAndWritesTheReminders()
        Using answers As New Ui()
            Dim main As FrmMain = Ui.Main(language:=LanguageType.英文)
            Ui.Pump(15, Function() main.ToolStripStatusLabel2.Text.EndsWith("APC715"))
            sim.Write(217, 615)
            Ui.Pump(15, Function() ContrConfig.Name = "APC615" AndAlso main.ToolStripStatusLabel2.Text.EndsWith("APC615"))
            ' Reminder 1 of the maintenance block at 1900: hours, action, clock type.
            sim.Write(1901, 700)
            sim.Write(1902, 2)
            sim.Write(1907, 1)
            main.TreeView1.SelectedNode = main.TreeView1.Nodes(2).Nodes(0)
            Dim page As FPC615_Frm_Maintenance = Define.fr
            Assert.Equal("Maintenance 1", page.chkWH1.Text)
            main.ReadToolStripButton.PerformClick()
            Ui.Pump(8, Function() page.nudTime1.Value = 700)
            Assert.Equal({700, 2, 1}, {CInt(page.nudTime1.Value), page.cboAction1.SelectedIndex, page.cboClockType1.SelectedIndex})

            page.nudTime1.Value = 620
            OperatePower = 4
            main.WriteToolStripButton.PerformClick()
            Ui.Pump(10, Function() sim.Dump().Contains("""1901"": 620"))
            Assert.Contains("""1901"": 620", sim.Dump())
            sim.Write(217, 715)
            Ui.Pump(15, Function() ContrConfig.Name = "APC715")
        End Using
    End Sub
End Class
