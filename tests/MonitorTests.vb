''' <summary>
''' Jobs 9, 11 and 12 against the controller simulator, from the pages as a user works them: the
''' genset state page's remote output button, the expansion output monitor, the event log read and
''' clear, the clock calibration and the language strings written to the controller's flash.
''' </summary>
<Collection("Simulator")>
Public Class MonitorTests

    Private ReadOnly sim As Simulator

    Public Sub New(ByVal sim As Simulator)
        Me.sim = sim
    End Sub

    Private Shared Function Open(ByVal main As FrmMain, ByVal node As TreeNode) As Form
        main.TreeView1.SelectedNode = node
        Return Define.fr
    End Function

    Private Shared Function Connected() As FrmMain
        Dim main As FrmMain = Ui.Main()
        Ui.Pump(15, Function() main.ToolStripStatusLabel2.Text.EndsWith("APC715"))
        OperatePower = 4
        Return main
    End Function

    <Fact>
    Public Sub RemoteOutputButtonSwitchesTheCoil()
        ' Output 3 set to 26 (remote output) shows its buttons; coil 19 + 3 is remote output 3.
        Using answers As New Ui()
            Dim main As FrmMain = Connected()
            sim.Write(1405, 26)
            Dim page As Frm_GensState = Open(main, main.TreeView1.Nodes(1).Nodes(0))
            Ui.Pump(8, Function() page.Btn_31.Visible)
            page.Btn_31.PerformClick()
            Ui.Pump(5, Function() sim.Dump().Contains("""22"": 65280"))
            Assert.Contains("""22"": 65280", sim.Dump())
            page.Btn_32.PerformClick()
            Ui.Pump(5, Function() sim.Dump().Contains("""22"": 0"))
            Assert.Contains("""22"": 0", sim.Dump())
        End Using
    End Sub

    <Fact>
    Public Sub ExpansionOutputMonitorShowsAndFollowsTheOutputSettings()
        ' Output 1's setting is register 2303 of the expansion output block at 2300.
        Using answers As New Ui()
            Dim main As FrmMain = Connected()
            Dim shown As Func(Of Integer, String) = Function(n) "01  " & Mid(ParaSet.StrList.Output(n), 5)
            sim.Write(2303, 2)
            Dim page As Frm_ExpOutputMonitor = Open(main, main.TreeView1.Nodes(1).Nodes(1))
            Ui.Pump(8, Function() page.LblC_81.Text = shown(2))
            Assert.Equal(shown(2), page.LblC_81.Text)
            sim.Write(2303, 3)
            Ui.Pump(8, Function() page.LblC_81.Text = shown(3))
            Assert.Equal(shown(3), page.LblC_81.Text)
            sim.Write(2303, 0)
        End Using
    End Sub

    <Fact>
    Public Sub EventLogReadsAndClears()
        Using answers As New Ui()
            Dim main As FrmMain = Connected()
            Dim page As Frm_Event = Open(main, main.TreeView1.Nodes(1).Nodes(2))
            page.Button1.PerformClick()
            Ui.Pump(8, Function() page.ListView1.Items.Count > 0)
            Assert.Equal(3, page.ListView1.Items.Count)
            Assert.Contains(Common.Info(ParaSet.info_Text.读历史记录成功), String.Join("|", answers.Texts))
            page.Button2.PerformClick()
            Ui.Pump(8, Function() page.ListView1.Items.Count = 0)
            Assert.Empty(page.ListView1.Items)
            Assert.Contains("""10000"": 0", sim.Dump())
        End Using
    End Sub

    <Fact>
    Public Sub ClockCalibrationWritesTheControllerClock()
        Using answers As New Ui()
            Dim page As Frm_Calibrate_DateTime = New Frm_Calibrate_DateTime
            Connected()
            page.Show()
            page.DateTimePicker1.Value = New Date(2031, 7, 9)
            page.DateTimePicker2.Value = New Date(2031, 7, 9, 13, 45, 30)
            page.TimeSet_Command.PerformClick()
            Ui.Pump(5, Function() ComCmd.WriteJZData = 0)
            ' Year, month, day, weekday, hour, minute, second from register 48 + 177.
            Dim dump As String = sim.Dump()
            For Each reg As String In {"""225"": 31", """226"": 7", """227"": 9", """229"": 13", """230"": 45", """231"": 30"}
                Assert.Contains(reg, dump)
            Next
            page.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TranslatedStringsAreWrittenToFlashOverUsb()
        Using answers As New Ui()
            Dim main As FrmMain = Connected()
            Dim page As Frm_Translate = Open(main, main.TreeView1.Nodes(2).Nodes(0))
            ' As a user comes to it after connecting: the code table read at connect is in.
            Ui.Pump(8, Function() Not ComCmd.ReadUcode)
            Define.ZK.LanguagePath = Path.GetTempFileName()
            page.DataGridView1.Rows.Add(Nothing, "Voltage", "電壓")
            page.DataGridView1.Rows.Add(Nothing, "Speed", "轉速")
            ' A wide symbol below U+3000 gets a glyph too, a blank one.
            page.DataGridView1.Rows.Add(Nothing, "Water temperature", "水溫℃")
            page.Button2.Enabled = True
            page.Button2.PerformClick()
            Ui.Pump(15, Function() Not ComCmd.WriteLangString And Not ComCmd.WriteChars)
            Assert.False(ComCmd.WriteLangString)
            Assert.Matches("""flash"": \{\s*""\d+"": ""[0-9A-F]+""", sim.Dump())
        End Using
    End Sub
End Class
