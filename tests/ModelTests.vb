''' <summary>
''' Job 13: a controller reporting another model switches the program to that model's library,
''' which connects, shows its tree and opens its pages; those pages, the APC715N language pack and
''' the remote outputs work through it.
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
            ' Register 217 carries the model code, so writing 615 makes the polling switch to the
            ' APC615 library.
            Ui.Pump(15, Function() main.ToolStripStatusLabel2.Text.EndsWith("APC715"))
            sim.Write(217, 615)
            ' Both the configuration name and the status label must show the new model before the
            ' tree is checked.
            Ui.Pump(15, Function() ContrConfig.Name = "APC615" AndAlso main.ToolStripStatusLabel2.Text.EndsWith("APC615"))
            Assert.Equal(Common.Info(ParaSet.info_Text.已连接) & "-APC615", main.ToolStripStatusLabel2.Text)
            Assert.Equal("APC615", ContrConfig.Name)
            ' APCModel.LoadTree builds three roots, each with one page.
            Assert.Equal(3, main.TreeView1.Nodes.Count)
            Dim pages As New List(Of String)
            For Each root As TreeNode In main.TreeView1.Nodes
                For Each node As TreeNode In root.Nodes
                    ' Setting SelectedNode raises AfterSelect, which opens the page at once, so
                    ' Define.fr is already the new page on the next line.
                    main.TreeView1.SelectedNode = node
                    pages.Add(Define.fr.GetType().Name)
                Next
            Next
            Assert.Equal({"FPC615_Frm_Sensor_Press", "FPC615_Frm_GensState", "FPC615_Frm_Maintenance"}, pages)
            ' Opening all three pages must not have raised any message.
            Assert.Empty(answers.Texts)
            ' Back to the APC715 for the tests after this one.
            SwitchBack()
        End Using
    End Sub

    ''' <summary>
    ''' The codes used are 615, 1715 and 11700, which give APC615, APC715N and APC1700. The language
    ''' is handed to Ui.Main before the connection is made.
    ''' </summary>
    Private Function SwitchTo(ByVal register217 As UInt16, ByVal model As String, Optional ByVal language As Byte = 0) As FrmMain
        Dim main As FrmMain = Ui.Main(language:=language)
        Ui.Pump(15, Function() main.ToolStripStatusLabel2.Text.EndsWith("APC715"))
        sim.Write(217, register217)
        Ui.Pump(15, Function() ContrConfig.Name = model AndAlso main.ToolStripStatusLabel2.Text.EndsWith(model))
        Assert.Equal(model, ContrConfig.Name)
        Return main
    End Function

    ''' <summary>
    ''' The tests share one simulator, and the ones after this rely on the APC715 being loaded, so
    ''' register 217 is set back to 715.
    ''' </summary>
    Private Sub SwitchBack()
        sim.Write(217, 715)
        Ui.Pump(15, Function() ContrConfig.Name = "APC715")
    End Sub

    ''' <summary>
    ''' Takes only what the simulator logged after a mark. Callers take sim.Log.Length before
    ''' acting, so earlier traffic cannot satisfy the check.
    ''' </summary>
    Private Function LogSince(ByVal start As Integer) As String
        Return sim.Log.ToString(start, sim.Log.Length - start)
    End Function

    <Fact>
    Public Sub Apc615MaintenancePageReadsAndWritesTheReminders()
        Using answers As New Ui()
            ' English is used so the reminder caption can be compared as "Maintenance 1".
            Dim main As FrmMain = SwitchTo(615, "APC615", LanguageType.英文)
            ' Reminder 1 of the maintenance block at 1900: hours, action, clock type.
            sim.Write(1901, 700)
            sim.Write(1902, 2)
            sim.Write(1907, 1)
            ' In APCModel's page list for APC615, root 2 page 0 is FPC615_Frm_Maintenance.
            main.TreeView1.SelectedNode = main.TreeView1.Nodes(2).Nodes(0)
            Dim page As FPC615_Frm_Maintenance = Define.fr
            Assert.Equal("Maintenance 1", page.chkWH1.Text)
            main.ReadToolStripButton.PerformClick()
            ' The read is seen to finish when the hours reach the control.
            Ui.Pump(8, Function() page.nudTime1.Value = 700)
            Assert.Equal({700, 2, 1}, {CInt(page.nudTime1.Value), page.cboAction1.SelectedIndex, page.cboClockType1.SelectedIndex})

            page.nudTime1.Value = 620
            ' This is the level the good login leaves in ConfigTests; no password is queued here.
            OperatePower = 4
            main.WriteToolStripButton.PerformClick()
            ' The write has landed once the simulator's dump shows 620 at 1901.
            Ui.Pump(10, Function() sim.Dump().Contains("""1901"": 620"))
            Assert.Contains("""1901"": 620", sim.Dump())
            SwitchBack()
        End Using
    End Sub

    <Fact>
    Public Sub Apc715nLanguagePackWritesStringsAndGlyphsToFlash()
        Using answers As New Ui()
            Dim main As FrmMain = SwitchTo(1715, "APC715N")
            main.语言包ToolStripMenuItem.PerformClick()
            Dim page As Frm_Translate = Define.fr
            Define.ZK.LanguagePath = Path.GetTempFileName()
            page.DataGridView1.Rows.Add(Nothing, "Pressure", "壓力")
            page.Button2.Enabled = True
            Dim start As Integer = sim.Log.Length
            page.Button2.PerformClick()
            ' WriteLangString is cleared when the string write is over.
            Ui.Pump(15, Function() Not ComCmd.WriteLangString)
            Assert.False(ComCmd.WriteLangString)
            ' Glyphs from 134481920 (RWWords.WriteFlashZK), then the strings from 134447104.
            Assert.Contains("flash write 134481920 ", LogSince(start))
            Assert.Contains("flash write 134447104 ", LogSince(start))
            SwitchBack()
        End Using
    End Sub

    <Fact>
    Public Sub Apc1700RemoteOutputButtonSwitchesTheCoil()
        ' Output 3 set to 26 (remote output) shows its buttons; coil 19 + 3 is remote output 3.
        Using answers As New Ui()
            Dim main As FrmMain = SwitchTo(11700, "APC1700")
            sim.Write(1405, 26)
            ' Root 1 page 0 of APC1700 is Frm_GensState, and it needs output 3 set to 26 before
            ' its button shows.
            main.TreeView1.SelectedNode = main.TreeView1.Nodes(1).Nodes(0)
            Dim page As Frm_GensState = Define.fr
            Ui.Pump(8, Function() page.Btn_31.Visible)
            Dim start As Integer = sim.Log.Length
            page.Btn_31.PerformClick()
            ' FF00 is the Modbus value that switches a single coil on.
            Ui.Pump(5, Function() LogSince(start).Contains("coil 22 = FF00"))
            Assert.Contains("coil 22 = FF00", LogSince(start))
            SwitchBack()
        End Using
    End Sub
End Class
