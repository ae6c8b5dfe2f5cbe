''' <summary>
''' Job 13: a controller reporting another model switches the program to that model's library,
''' which connects, shows its tree and opens its pages.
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
End Class
