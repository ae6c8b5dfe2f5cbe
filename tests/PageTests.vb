''' <summary>
''' Job 8: every page of the APC715 tree opens in each language, a page hands values between the
''' configuration and its controls, and the curve dialog of a sensor page edits the curve points.
''' </summary>
<Collection("Simulator")>
Public Class PageTests

    Private ReadOnly sim As Simulator

    Public Sub New(ByVal sim As Simulator)
        Me.sim = sim
    End Sub

    ''' <summary>
    ''' Depth-first order with each parent before its subtree. A root A with children B and C gives
    ''' A, B, C.
    ''' </summary>
    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As List(Of TreeNode)
        Dim list As New List(Of TreeNode)
        For Each n As TreeNode In nodes
            list.Add(n)
            list.AddRange(AllNodes(n.Nodes))
        Next
        Return list
    End Function

    ''' <summary>Ctrl+J then Ctrl+Z on the shell, as the keyboard sends them.</summary>
    Private Shared Sub CtrlJZ(ByVal main As FrmMain)
        ' OnKeyPress is protected, so reflection calls it on the shell as a key press would.
        ' Ctrl+J and Ctrl+Z arrive as characters 10 and 26, the letters' places in the alphabet.
        Dim press As Reflection.MethodInfo = GetType(Form).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        press.Invoke(main, {New KeyPressEventArgs(ChrW(10))})
        press.Invoke(main, {New KeyPressEventArgs(ChrW(26))})
    End Sub

    <Fact>
    Public Sub EveryPageOpensInEveryLanguage()
        Using answers As New Ui()
            Dim main As FrmMain = Ui.Main()
            For Each item As ToolStripMenuItem In {main.ChineseToolStripMenuItem, main.ChineseTWToolStripMenuItem, main.EnglishToolStripMenuItem}
                item.PerformClick()
                ' The key pair is sent again after each language click, and the Frm_SpeedAdjust
                ' node is expected among the nodes each time.
                CtrlJZ(main)
                Dim nodes As List(Of TreeNode) = AllNodes(main.TreeView1.Nodes)
                Assert.Contains(nodes, Function(n) CType(n.Tag, NodeTagInfo).frmName = "Frm_SpeedAdjust")
                For Each n As TreeNode In nodes
                    main.TreeView1.SelectedNode = n
                    ' A short pump lets the newly opened page finish showing before its type and
                    ' visibility are checked.
                    Ui.Pump(0.05)
                    Assert.Equal(CType(n.Tag, NodeTagInfo).frmName, fr.GetType().Name)
                    Assert.True(fr.Visible, n.Text)
                Next
                ' No language may have raised a message while its pages opened.
                Assert.Empty(answers.Texts)
            Next
            ' Simplified Chinese is restored for the tests that follow.
            main.ChineseToolStripMenuItem.PerformClick()
        End Using
    End Sub

    Private Shared Sub Open(ByVal main As FrmMain, ByVal page As String)
        ' First throws when no node carries the named form, so a missing page fails the test here.
        main.TreeView1.SelectedNode = AllNodes(main.TreeView1.Nodes).First(Function(n) CType(n.Tag, NodeTagInfo).frmName = page)
    End Sub

    ''' <summary>As MainWork hands values over: ReadWriteFlag picks the way, then fr.Enabled toggles.</summary>
    Private Shared Sub Toggle(ByVal read As Boolean)
        ' The flag picks the direction, and disabling then enabling the page triggers the
        ' hand-over. True copies the configuration into the controls, as 25 shows below. False
        ' copies the controls back, as 40 shows.
        ReadWriteFlag = read
        fr.Enabled = False
        fr.Enabled = True
    End Sub

    <Fact>
    Public Sub StateDelayPageHandsValuesBothWays()
        Using answers As New Ui()
            Dim main As FrmMain = Ui.Main()
            Open(main, "Frm_StateDelay")
            ' The 预热时间 item appears on this page as EditConfig_2.
            Dim delay As Config = ContrConfig.RWConfigList(BigConfig.状态延时).ConfigList(Config_State.预热时间)
            delay.IndataValue = 25
            Toggle(True)
            Dim page As Frm_StateDelay = CType(fr, Frm_StateDelay)
            Assert.Equal(25D, page.EditConfig_2.NumericUpDown1.Value)
            page.EditConfig_2.NumericUpDown1.Value = 40
            Toggle(False)
            Assert.Equal(40, delay.IndataValue)
            Assert.Empty(answers.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub MaintenancePageOpensWhileTheControllerClockIsUnset()
        ' A controller clock of 2000-00-00 (month register 226 at 0): the page still reads and
        ' hands back its values.
        Using answers As New Ui()
            Dim main As FrmMain = Ui.Main()
            Ui.Pump(15, Function() main.ToolStripStatusLabel2.Text.EndsWith("APC715"))
            sim.Write(226, 0)
            ' RealTimeData(178) mirrors register 226, since 226 - 48 = 178. A zero there means the
            ' unset month has reached the program before the page opens.
            Ui.Pump(5, Function() RealTimeData(178) = 0)
            Open(main, "Frm_Maintenance")
            ' A nonzero month is put back once the page has opened with the zero one.
            sim.Write(226, 5)
            Dim page As Frm_Maintenance = CType(fr, Frm_Maintenance)
            Dim clockType As Config = ContrConfig.RWConfigList(BigConfig.维护设置).ConfigList(Config_Maintenance.维护1计时方式)
            Assert.Equal(clockType.IndataValue, page.cboClockType1.SelectedIndex)
            Toggle(False)
            Assert.Empty(answers.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub CurveDialogStoresAnEditedPointOfAUserCurve()
        ' The click is expected to return only after the curve dialog closes, since the assertion
        ' follows it. A timer therefore works the dialog from inside its message loop.
        Using answers As New Ui(), driver As New Windows.Forms.Timer With {.Interval = 100}
            Dim main As FrmMain = Ui.Main()
            Open(main, "Frm_Sensor_Temp")
            Toggle(True) ' as a read of the configuration leaves the page
            Dim page As Frm_Sensor_Temp = CType(fr, Frm_Sensor_Temp)
            page.ComboBox1.SelectedIndex = 1
            AddHandler driver.Tick, Sub()
                                        Dim dlg As Frm_curve = Application.OpenForms.OfType(Of Frm_curve)().FirstOrDefault()
                                        If dlg Is Nothing OrElse Not dlg.Visible Then Exit Sub
                                        ' The timer is stopped first so the edit is made once.
                                        driver.Stop()
                                        ' Row 2 is the third curve point, which matches
                                        ' 传感器1第3个点Y值, and column 1 is its Y value.
                                        dlg.DataGridView1.CurrentCell = dlg.DataGridView1.Rows(2).Cells(1)
                                        ' BeginEdit(True) creates the editing control, whose text
                                        ' is then replaced.
                                        If dlg.DataGridView1.BeginEdit(True) Then dlg.DataGridView1.EditingControl.Text = "-20"
                                        ' The OK click is posted so it runs after this handler has
                                        ' returned.
                                        dlg.BeginInvoke(New MethodInvoker(AddressOf dlg.Button1.PerformClick))
                                    End Sub
            driver.Start()
            page.Button1.PerformClick()
            Dim y As Config = ContrConfig.RWConfigList(BigConfig.传感器设置).ConfigList(Config_Sensor.传感器1第3个点Y值)
            Assert.Equal(-20, Cint16(y.IndataValue))
            Assert.Empty(answers.Texts)
        End Using
    End Sub

    ''' <summary>Job 14: File > Print prints the open page; the machine's default printer is CUPS-PDF, writing ~/PDF.</summary>
    <Fact>
    Public Sub PrintsTheOpenPage()
        Dim dir As New DirectoryInfo(Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF"))
        ' Only PDFs written after this moment count.
        Dim since As Date = Now
        Using answers As New Ui()
            Dim main As FrmMain = Ui.Main()
            Open(main, "Frm_StateDelay")
            Ui.Pump(1)
            main.PrintToolStripMenuItem.PerformClick()
            ' Exactly one message is expected: the print-finished text, a space, then the prompt
            ' title.
            Assert.Equal({Common.Info(ParaSet.info_Text.打印完毕) & " " & Common.Info(ParaSet.info_Text.提示)}, answers.Texts)
        End Using
        ' A page printed with its controls is some 50 KB; the bare form is 5 KB.
        Dim printed As Func(Of Boolean) = Function() dir.Exists AndAlso dir.GetFiles("*.pdf").Any(Function(f) f.LastWriteTime >= since AndAlso f.Length > 20000)
        ' Waits up to 20 for a PDF over 20000 bytes. That size lies between the bare form and a
        ' page printed with its controls.
        Ui.Pump(20, printed)
        Assert.True(printed())
    End Sub
End Class
