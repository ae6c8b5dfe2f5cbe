' Switches the main form between controller models and interface languages, and routes tree
' selections to the matching page logic. ChangeLanguage builds a configuration name from the
' language setting, checks the menu items for that model, and recreates the shared controller
' objects held in Define. It then fills the tree from the Controller configuration for APC715 or
' APC716, or through the model object's own LoadTree for the other names. TreeView1_AfterSelect
' later reads Define.ContrConfig.Name to choose between building a page by reflection and passing
' the event to a model object, so ChangeLanguage must run before the first selection. The
' communication handlers set ComStyle in both Define and APC.Common and reopen the link through
' Common.OpenCom.
Imports NorleNix.Language
Imports NorleNix.APC1700

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "语言，控件总体使能,菜单刷新"
    ''' <summary>
    ''' 界面语言切换
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ChangeLanguage(ByVal ConName As String, Optional ByVal FirstFrmFlag As Boolean = False, Optional ByVal SetInit As Boolean = True)
        '设置菜单的语言
        Dim ConFigName As String
        ' Each language adds a suffix to ConName, so ConName "APC716" with traditional Chinese
        ' gives "APC716_TW". Any other language value falls back to the English suffix "_E" and
        ' checks the English item.
        Select Case Define.SysSetting.Language
            Case LanguageType.简体中文
                ConFigName = ConName & "_C"
                ChineseToolStripMenuItem.Checked = True
                ChineseTWToolStripMenuItem.Checked = False
                EnglishToolStripMenuItem.Checked = False
            Case LanguageType.繁体中文
                ConFigName = ConName & "_TW"
                ChineseToolStripMenuItem.Checked = False
                ChineseTWToolStripMenuItem.Checked = True
                EnglishToolStripMenuItem.Checked = False
            Case LanguageType.英文
                ConFigName = ConName & "_E"
                ChineseToolStripMenuItem.Checked = False
                ChineseTWToolStripMenuItem.Checked = False
                EnglishToolStripMenuItem.Checked = True
            Case Else
                ConFigName = ConName & "_E"
                ChineseToolStripMenuItem.Checked = False
                ChineseTWToolStripMenuItem.Checked = False
                EnglishToolStripMenuItem.Checked = True
        End Select
        '创建控制器对象
        Select Case ConName
            ' Each known model name checks both of its own menu items and unchecks those of every
            ' other model. Only "APC715" and "APC716" show the print item and its separator. An
            ' unlisted name leaves the checks as they were, but the rest of the method still runs.
            Case "APC715"
                APC715ToolStripMenuItem1.Checked = True
                APC715ToolStripMenuItem.Checked = True
                APC716ToolStripMenuItem1.Checked = False
                APC716ToolStripMenuItem.Checked = False
                APC615ToolStripMenuItem1.Checked = False
                APC615ToolStripMenuItem.Checked = False
                PrintToolStripMenuItem.Visible = True
                ToolStripSeparator5.Visible = True

                APC715NToolStripMenuItem.Checked = False
                APC715NToolStripMenuItem1.Checked = False

                APC1700ToolStripMenuItem.Checked = False
                APC1700ToolStripMenuItem1.Checked = False

            Case "APC716"
                APC715ToolStripMenuItem1.Checked = False
                APC715ToolStripMenuItem.Checked = False
                APC716ToolStripMenuItem1.Checked = True
                APC716ToolStripMenuItem.Checked = True
                APC615ToolStripMenuItem1.Checked = False
                APC615ToolStripMenuItem.Checked = False
                PrintToolStripMenuItem.Visible = True
                ToolStripSeparator5.Visible = True

                APC715NToolStripMenuItem.Checked = False
                APC715NToolStripMenuItem1.Checked = False

                APC1700ToolStripMenuItem.Checked = False
                APC1700ToolStripMenuItem1.Checked = False

            Case "APC615"
                APC715ToolStripMenuItem1.Checked = False
                APC715ToolStripMenuItem.Checked = False
                APC716ToolStripMenuItem1.Checked = False
                APC716ToolStripMenuItem.Checked = False
                APC615ToolStripMenuItem1.Checked = True
                APC615ToolStripMenuItem.Checked = True
                PrintToolStripMenuItem.Visible = False
                ToolStripSeparator5.Visible = False

                APC715NToolStripMenuItem.Checked = False
                APC715NToolStripMenuItem1.Checked = False

                APC1700ToolStripMenuItem.Checked = False
                APC1700ToolStripMenuItem1.Checked = False
            Case "APC715N"
                APC715ToolStripMenuItem1.Checked = False
                APC715ToolStripMenuItem.Checked = False
                APC716ToolStripMenuItem1.Checked = False
                APC716ToolStripMenuItem.Checked = False
                APC615ToolStripMenuItem1.Checked = False
                APC615ToolStripMenuItem.Checked = False
                PrintToolStripMenuItem.Visible = False
                ToolStripSeparator5.Visible = False

                APC715NToolStripMenuItem.Checked = True
                APC715NToolStripMenuItem1.Checked = True

                APC1700ToolStripMenuItem.Checked = False
                APC1700ToolStripMenuItem1.Checked = False

            Case "APC1700"
                APC715ToolStripMenuItem1.Checked = False
                APC715ToolStripMenuItem.Checked = False
                APC716ToolStripMenuItem1.Checked = False
                APC716ToolStripMenuItem.Checked = False
                APC615ToolStripMenuItem1.Checked = False
                APC615ToolStripMenuItem.Checked = False
                PrintToolStripMenuItem.Visible = False
                ToolStripSeparator5.Visible = False

                APC715NToolStripMenuItem.Checked = False
                APC715NToolStripMenuItem1.Checked = False

                APC1700ToolStripMenuItem.Checked = True
                APC1700ToolStripMenuItem1.Checked = True
        End Select
        ' ContrConfig is rebuilt on every call. TreeView1_AfterSelect reads its Name and
        ' Linguister reads its RXml, so both depend on this line running first.
        Define.ContrConfig = New Controller(ConName, ConFigName)    '设置控制器
        ' All three model objects are recreated whichever model is selected. The two branches
        ' differ only in the third constructor argument, which takes the value of SetInit.
        If SetInit Then
            Define.CurrentContr = New APC615.APC615(ConName, True, True)
        Else
            Define.CurrentContr = New APC615.APC615(ConName, True, False)
        End If

        If SetInit Then
            Define.CurrentContr715N = New APC715N.APC715N(ConName, True, True)
            Define.CurrentContr1700 = New APC1700.APC1700(ConName, True, True)
        Else
            Define.CurrentContr715N = New APC715N.APC715N(ConName, True, False)
            Define.CurrentContr1700 = New APC1700.APC1700(ConName, True, False)
        End If


        '设置语言包下拉菜单是否可见
        语言包ToolStripMenuItem.Visible = False
        ' Only this branch uses the XML-driven Controller setup for menus, tool strip and tree.
        ' The other models fill the tree through their own LoadTree.
        If ConName = "APC715" Or ConName = "APC716" Then
            Define.ContrConfig.InitForm(MenuStrip, ToolStrip, TreeView1)    '初始化控件和界面
            ' A page already open (non-empty Name) is hidden and has its Enabled flag cycled, with
            ' ReadWriteFlag set, before new pages are shown.
            If Define.fr.Name <> "" Then        '如果当前窗体已经被创建，则创建新窗体前重新创建窗体
                Define.ReadWriteFlag = True
                Define.fr.Visible = False
                Define.fr.Enabled = False
                Define.fr.Enabled = True
            End If

            ' If the last child of the third root node has no Tag, the default NodeTagInfo nt is
            ' used instead. A node whose frmInfo is "hide" in any letter case is kept in
            ' AdjustNode and removed from the tree.
            Dim nt As Define.NodeTagInfo
            Dim ter = TreeView1.Nodes(2).LastNode.Tag
            Dim ter2 = CType(IIf(ter Is Nothing, nt, ter), Define.NodeTagInfo)
            If ter2.frmInfo.ToLower = "hide" Then
                AdjustNode = TreeView1.Nodes(2).LastNode
                TreeView1.Nodes(2).LastNode.Remove()
            End If


            ' When FirstFrmFlag is False, selecting Nodes(2) raises AfterSelect, which opens that
            ' node's page at once.
            If FirstFrmFlag = False Then
                TreeView1.Nodes(0).Expand()               '打开第一层节点
                TreeView1.SelectedNode = TreeView1.Nodes(2) '选择第三个节点 
            End If
            ' ContrMonitor is a second Controller built from the same names as ContrConfig, and
            ' only it has InitAlarm called here.
            Define.ContrMonitor = New Controller(ConName, ConFigName) '设置控制器
            Define.ContrMonitor.InitAlarm()
            ' StopBit is 1-based and the combo index is 0-based, so StopBit 1 selects index 0. A
            ' StopBit of 0 would give index -1.
            ToolStripComboBox3.SelectedIndex = Define.SysSetting.StopBit - 1
            ToolStripComboBox1.SelectedIndex = 2

        ElseIf ConName = "APC615" Then

            ' APC.Common receives this form, the caption label and the progress bar before
            ' LoadTree runs, so the model code can reach them.
            APC.Common.Frm_MDI = Me
            APC.Common.TopLable = Label1
            APC.Common.ProgressBar = ToolStripProgressBar1
            If SetInit Then
                If APC.Common.fr.Name <> "" Then        '如果当前窗体已经被创建，则创建新窗体前重新创建窗体
                    APC.Common.ReadWriteFlag = True
                    APC.Common.fr.Visible = False
                    APC.Common.fr.Enabled = False
                    APC.Common.fr.Enabled = True
                End If
            End If
            Define.CurrentContr.LoadTree(TreeView1)
            Linguister()

        ElseIf ConName = "APC715N" Then

            APC.Common.Frm_MDI = Me
            APC.Common.TopLable = Label1
            APC.Common.ProgressBar = ToolStripProgressBar1
            If SetInit Then
                If APC.Common.fr.Name <> "" Then        '如果当前窗体已经被创建，则创建新窗体前重新创建窗体
                    APC.Common.ReadWriteFlag = True
                    APC.Common.fr.Visible = False
                    APC.Common.fr.Enabled = False
                    APC.Common.fr.Enabled = True
                End If
            End If

            语言包ToolStripMenuItem.Visible = True

            ' The language pack menu is made visible only for this model. It was hidden at the
            ' start of the method for every other name.
            Define.CurrentContr715N.LoadTree(TreeView1)
            Linguister()

        ElseIf ConName = "APC1700" Then


            APC.Common.Frm_MDI = Me
            APC.Common.TopLable = Label1
            APC.Common.ProgressBar = ToolStripProgressBar1
            If SetInit Then
                If APC.Common.fr.Name <> "" Then        '如果当前窗体已经被创建，则创建新窗体前重新创建窗体
                    APC.Common.ReadWriteFlag = True
                    APC.Common.fr.Visible = False
                    APC.Common.fr.Enabled = False
                    APC.Common.fr.Enabled = True
                End If
            End If

            语言包ToolStripMenuItem.Visible = False
            Define.CurrentContr1700.LoadTree(TreeView1)
            Linguister()

        End If
    End Sub

    ''' <summary>
    ''' Menus, tool bar and status captions in the current language, from the XML's Menu node.
    ''' </summary>
    Private Sub Linguister()
        ' Captions come from ContrConfig.RXml, so this call must follow the creation of
        ' ContrConfig in ChangeLanguage.
        Define.ContrConfig.RXml.InitMenu(MenuStrip, ToolStrip)
    End Sub

#End Region

#Region "事件过程"
    ''' <summary>
    ''' 鼠标单击事件，显示其子节点
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        ' The caption is rebuilt on every selection as "APC - " followed by the controller name,
        ' two spaces, "V" and the application's product version.
        Me.Text = "APC - " & (Define.ContrConfig.Name) & "  " & "V" & System.Windows.Forms.Application.ProductVersion
        ' The previous page is closed before a new one is built, so in this branch at most one
        ' page is open.
        If Not (Define.fr Is Nothing) Then
            Define.fr.Close()
        End If
        If Define.ContrConfig.Name = "APC715" Or Define.ContrConfig.Name = "APC716" Then
            Try
                Dim StrProc As String
                Dim cur_asm As System.Reflection.Assembly

                cur_asm = System.Reflection.Assembly.GetExecutingAssembly

                ' The selected node's Tag must hold a NodeTagInfo. Its frmName names the form
                ' class to create.
                Define.NodeTag = CType(TreeView1.SelectedNode.Tag, Define.NodeTagInfo)                   '状态机放在tag中
                ' The page type is looked up by name, built from this class's namespace plus
                ' frmName. For example, frmName "FrmAlarm" resolves to "NorleNix.FrmAlarm".
                StrProc = System.Reflection.MethodBase.GetCurrentMethod.DeclaringType.Namespace & "." & Define.NodeTag.frmName '打开的窗口名和命名空间名与窗口名称一致
                ' Assembly.CreateInstance returns Nothing when no type has that full name. The
                ' next line then throws, and the Catch reports the message followed by "Can't Find
                ' Form".
                Define.fr = CType(cur_asm.CreateInstance(StrProc), Form)       ' 打开对应窗口
                Define.fr.Tag = Define.NodeTag
                Define.fr.Text = TreeView1.SelectedNode.Text                                                   '窗体标题
                Me.Label1.Text = TreeView1.SelectedNode.Text
                Define.fr.WindowState = FormWindowState.Maximized                                       ' 窗口最大化
                Define.fr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
                Define.fr.AutoScroll = True                                                             '使窗体能够自动调整滚动条
                ' No AutoSize: a maximized child that also sizes itself to its controls never settles under Mono.
                Define.fr.MdiParent = CType(Me, Form)                                                         '设置父窗体
                Define.fr.ControlBox = False '不显示标题栏 
                ' Control captions are localized by form name after the MDI parent is set and
                ' before the form is shown.
                Common.InitControlsName(Define.fr.Name, Define.fr)                                       '根据语言设置对应界面语言                                             
                Define.fr.Show()                                                                         '显示当前窗口
            Catch ex As Exception
                MsgBox(ex.Message & "Can't Find Form")
            End Try
        ElseIf Define.ContrConfig.Name = "APC615" Then

            ' The other models handle the selection themselves from the event arguments, and no
            ' page is created here.
            Define.CurrentContr.TreeViewEvents(e)
        ElseIf Define.ContrConfig.Name = "APC715N" Then

            Define.CurrentContr715N.TreeViewEvents(e)
        ElseIf Define.ContrConfig.Name = "APC1700" Then

            Define.CurrentContr1700.TreeViewEvents(e)
        End If
    End Sub

    ''' <summary>
    ''' '通信类型设置
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStripSplitButton1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.SelectedIndexChanged

        ' ComName is taken from the button text. ComStyle becomes 0 for "USB", 2 for "TCP/IP" and
        ' 1 for any other text, with the serial address and setting fields shown in the last case.
        ' The value is copied into APC.Common so both sides agree.
        Define.SysSetting.ComName = ToolStripSplitButton1.Text
        If Define.SysSetting.ComName = "USB" Then
            Define.ComStyle = 0
            APC.Common.ComStyle = Define.ComStyle
            AddressToolStrip.Visible = False
            ToolStripTextBox3.Visible = False
            ToolStripComboBox3.Visible = False
            ToolStripComboBox1.Visible = False
            ToolStripComboBox2.Visible = False
            ToolStripLabel1.Visible = False
            IpAddr1.Visible = False
        ElseIf Define.SysSetting.ComName = "TCP/IP" Then

            Define.ComStyle = 2
            APC.Common.ComStyle = Define.ComStyle
            AddressToolStrip.Visible = False
            ToolStripTextBox3.Visible = False
            ToolStripComboBox3.Visible = False
            ToolStripComboBox1.Visible = False
            ToolStripComboBox2.Visible = False
            ToolStripLabel1.Visible = True
            IpAddr1.Visible = True
            ' The IP box is placed at 360 for either Chinese language and at 380 otherwise.
            If APC.Common.Language = APC.Common._Language.Chinese Or APC.Common.Language = APC.Common._Language.ChineseTW Then
                IpAddr1.Left = 360
            Else
                IpAddr1.Left = 380
            End If

        Else

            Define.ComStyle = 1
            APC.Common.ComStyle = Define.ComStyle
            AddressToolStrip.Visible = True
            ToolStripTextBox3.Visible = True
            ToolStripComboBox3.Visible = True
            ToolStripComboBox2.Visible = True
            ToolStripComboBox1.Visible = True
            ToolStripLabel1.Visible = False
            IpAddr1.Visible = False
        End If

        ' Only styles 1 and 2 open a link here. USB (0) opens nothing in this handler.
        If Not (Define.ComStyle = 0) Then
            Common.OpenCom()
        End If

    End Sub
#End Region

    ''' <summary>
    ''' The handler acts only in TCP mode when a client already exists. It disconnects that client,
    ''' clears it, and then calls OpenCom again so the new address is used.
    ''' </summary>
    Private Sub IpAddr1_IpAddr_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IpAddr1.IpAddr_ValueChange
        '如果在通信的过程中按下更新按钮，需要重新建立连接
        If APC.Common.ComStyle = 2 Then

            If Not (APC.Common.TCPClient Is Nothing) Then
                APC.Common.TCPClient.DisConnect()
                APC.Common.TCPClient = Nothing
                Common.OpenCom()
            End If
        End If
    End Sub

End Class
