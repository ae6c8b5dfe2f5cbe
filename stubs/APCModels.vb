' Stand-in for the maker's model libraries APC615, APC715N and APC1700 (namespaces APC615,
' APC715N, APC1700), which cannot be had. One implementation, APC.APCModel, serves the three
' model classes: it builds the page tree, opens the pages and polls the controller through this
' program's own Controller (Define.ContrConfig, Define.ContrMonitor), Common.ReadWriteData,
' MainFun.MainWork's steps and pages (Frm_Translate for the language pack). Only the members this
' program calls.

Namespace Global.APC

    Public Class APCModel

        ' Root and page captions as "简体中文|繁體中文|English".
        Private Shared ReadOnly RootText() As String = {"参数设置|參數設置|Parameters", "运行监控|運行監控|Monitor", "维护|維護|Maintenance"}
        Private Shared ReadOnly PageText() As String = {"油压传感器|油壓傳感器|Oil Pressure Sensor", "机组状态|機組狀態|Genset State", "维护设置|維護設置|Maintenance Settings"}

        ' The model's pages under roots 0, 1 and 2 (form names in NorleNix).
        Private Pages() As String
        Private Linked As Boolean

        Protected Sub New(ByVal PageForms() As String)
            Pages = PageForms
        End Sub

        Private Function Caption(ByVal s As String) As String
            Return Split(s, "|")(IIf(SysSetting.Language = 0, 0, IIf(SysSetting.Language = 2, 1, 2)))
        End Function

        ''' <summary>
        ''' Three roots with one page each. FrmMain's Ctrl+J Ctrl+Z adds the calibration node under
        ''' root 2 as its child 1.
        ''' </summary>
        Public Sub LoadTree(ByVal Tree As TreeView)
            Dim tag As Define.NodeTagInfo
            Tree.Nodes.Clear()
            For i As Integer = 0 To 2
                Dim page As TreeNode = Tree.Nodes.Add(Caption(RootText(i))).Nodes.Add(Caption(PageText(i)))
                tag.frmName = Pages(i)
                tag.frmInfo = ""
                tag.configName = page.Text
                page.Tag = tag
            Next
        End Sub

        ''' <summary>
        ''' FrmMain.TreeView1_AfterSelect has already closed the previous page (Define.fr).
        ''' </summary>
        Public Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
            Common.TopLable.Text = e.Node.Text
            If e.Node.Name = "DataAdjust" Then
                OpenPage(e.Node, "Frm_Calibrate_DateTime")
            ElseIf TypeOf e.Node.Tag Is Define.NodeTagInfo Then
                OpenPage(e.Node, CType(e.Node.Tag, Define.NodeTagInfo).frmName)
            Else
                ' No page for this node; an unshown form keeps the page toggles harmless.
                Common.fr = New Form
            End If
        End Sub

        ' Opens a page as FrmMain.TreeView1_AfterSelect does for APC715.
        Private Sub OpenPage(ByVal Node As TreeNode, ByVal FrmName As String)
            Common.fr = CType(System.Reflection.Assembly.GetExecutingAssembly.CreateInstance("NorleNix." & FrmName), Form)
            With Common.fr
                .Tag = Node.Tag
                .Text = Node.Text
                .WindowState = FormWindowState.Maximized
                .AutoSizeMode = AutoSizeMode.GrowAndShrink
                .AutoScroll = True
                .MdiParent = Common.Frm_MDI
                .ControlBox = False
                NorleNix.Common.InitControlsName(.Name, Common.fr)
                .Show()
            End With
        End Sub

        Public Sub Clear_Config_String()
            NorleNix.Common.Clear_Config_String()
        End Sub

        ''' <summary>
        ''' One poll per call: opens the link after a failure (as MainFun step 1), reads the
        ''' monitoring data, then carries out the pending commands.
        ''' </summary>
        Public Sub MainWork_APC()
            If Not Linked Then
                If Common.Com_Err OrElse Not NorleNix.Common.OpenCom() Then Exit Sub
                Common.ComCmd.RConfig = False
                Common.ComCmd.WConfig = False
                Common.ComCmd.RModeConfig = True
                Define.ComCmd.ReadUcode = True
                Linked = True
            End If

            If ContrMonitor Is Nothing OrElse ContrMonitor.XmlName <> ContrConfig.XmlName Then
                ContrMonitor = New Controller(ContrConfig.Name, ContrConfig.XmlName)
                ContrMonitor.InitAlarm()
            End If
            If Not ContrMonitor.ReadMonitoring() Then Linked = False : Exit Sub

            Common.AlarmType = 255
            For i As Byte = 0 To 3
                If ContrMonitor.AlarmList(i).State Then Common.AlarmType = i : Exit For
            Next

            ' What the program and its pages ask through Define.ComCmd is done by MainFun.MainWork's
            ' steps, one call each: the code table (15), module values (3), a configuration read (6),
            ' remote output (4), a configuration write with its login and glyphs (7), flash clear,
            ' glyphs and language strings (12 to 14). A pending calibration write makes MainWork run
            ' its step 11.
            If Common.ComCmd.RModeConfig Then Common.ComCmd.RModeConfig = False : Define.ComCmd.RModeConfig = True
            If Common.ComCmd.RConfig Then Common.ComCmd.RConfig = False : Define.ComCmd.RConfig = True
            If Common.ComCmd.WConfig Then Common.ComCmd.WConfig = False : Define.ComCmd.WConfig = True
            For Each n As Byte In {15, 3, 6, 4, 7, 12, 13, 14}
                WorkNum = n - 1
                MainFun.MainWork()
                If WorkNum = 0 Then Linked = False : Exit Sub
            Next
        End Sub

    End Class

End Namespace

Namespace Global.APC615

    ' The maker's APC615 controller description; this program creates two and uses neither.
    Public Class APC615Controller
    End Class

    Public Class APC615
        Inherits APC.APCModel
        ' The program passes True and its SetInit; the stand-in needs neither.
        Public Sub New(ByVal ModelName As String, ByVal Flag As Boolean, ByVal SetInit As Boolean)
            MyBase.New(New String() {"FPC615_Frm_Sensor_Press", "FPC615_Frm_GensState", "FPC615_Frm_Maintenance"})
        End Sub
    End Class

    Module APC615Function
        Public Sub FirstRConfig()
            APC.Common.ComCmd.RConfig = True
        End Sub

        ' The message text for an info_Text, as Common.Info gives it for APC715.
        Public Function Info_615(ByVal inftxt As ParaSet.info_Text) As String
            Return ParaSet.StrList.info_Text_C(inftxt)
        End Function
    End Module

End Namespace

Namespace Global.APC715N

    Public Class APC715N
        Inherits APC.APCModel
        Public Sub New(ByVal ModelName As String, ByVal Flag As Boolean, ByVal SetInit As Boolean)
            MyBase.New(New String() {"Frm_Sensor_Oil", "Frm_GensState", "Frm_Maintenance"})
        End Sub
    End Class

    Module APC715NFunction
        Public Sub FirstRConfig()
            APC.Common.ComCmd.RConfig = True
        End Sub
    End Module

    ' The language pack editor of the APC715N library (FrmMain's 语言包 menu): this program's own
    ' language page.
    Public Class Frm_WriteLanguage
        Inherits NorleNix.Frm_Translate
    End Class

End Namespace

Namespace Global.APC1700

    Public Class APC1700
        Inherits APC.APCModel
        Public Sub New(ByVal ModelName As String, ByVal Flag As Boolean, ByVal SetInit As Boolean)
            MyBase.New(New String() {"Frm_Sensor_Oil", "Frm_GensState", "Frm_Maintenance"})
        End Sub
    End Class

    Module APC1700Function
        Public Sub FirstRConfig()
            APC.Common.ComCmd.RConfig = True
        End Sub
    End Module

End Namespace
