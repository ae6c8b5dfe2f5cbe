' Loads one embedded XML resource and answers queries against it: UI text as Key/Value pairs, the
' page tree, alarm lists, combo-box items and parameter lists with register addresses. The XmlName
' setter must run first, because every query reads the loaded xmlDoc. The xmlNode and xmlNodeList
' fields are scratch space that each query overwrites. GetConfigs also sets the base address and
' read flag that RecConfig and RWConfig consume. RWConfig keeps one such parameter list and moves
' it between the controller and the list, using InitValue, ModValue and IndataValue to decide
' which entries need writing.
Imports System.Xml
Imports System.Reflection
Public Class ReadXml
    Private _xmlName As String
    ''' <summary>
    ''' Stays Nothing until XmlName is set; GetDictionary, GetAlarms, GetConfigs and GetParaArr
    ''' return Nothing while it is.
    ''' </summary>
    Private xmlDoc As XmlDocument = Nothing
    ''' <summary>
    ''' Shared scratch state with xmlNode: every query overwrites both, so neither holds anything
    ''' useful between calls.
    ''' </summary>
    Private xmlNodeList As XmlNodeList
    Private xmlNode As XmlNode
    ''' <summary>
    ''' Set by each GetConfigs call and left unchanged when the requested node is missing, so
    ''' ConfigAddr reports the last node that was found.
    ''' </summary>
    Private ConfigBasicAddr As UInt32
    ''' <summary>
    ''' Running offset added to ConfigBasicAddr; RecConfig increments it once per parameter entry.
    ''' </summary>
    Private PYAddr As Long
    Private _IfRWValue As Boolean

    Public Property XmlName() As String
        Get
            Return _xmlName
        End Get
        Set(ByVal value As String)
            ' Setting the name reloads the whole document, replacing whatever an earlier
            ' assignment loaded.
            _xmlName = value
            Dim ResName As String
            Try
                xmlDoc = New XmlDocument()
                ' Resource names are the assembly name, a dot, the given name and ".xml"; for
                ' example, assembly App and name Foo give "App.Foo.xml".
                ResName = My.Application.Info.AssemblyName & "." & _xmlName & ".xml"
                xmlDoc.Load(Assembly.GetExecutingAssembly().GetManifestResourceStream(ResName))
            Catch Ex As Exception
                ' Any failure loading the named resource falls back to this fixed resource; a
                ' failure here propagates to the caller.
                ResName = My.Application.Info.AssemblyName & ".APC715_C.xml"
                xmlDoc.Load(Assembly.GetExecutingAssembly().GetManifestResourceStream(ResName))
            End Try

        End Set
    End Property
    ''' <summary>
    ''' Meaningful only after GetConfigs, which sets the value this returns.
    ''' </summary>
    Public ReadOnly Property ConfigAddr() As UInt32
        Get
            Return ConfigBasicAddr
        End Get
    End Property
    Public ReadOnly Property IfRWValue() As Boolean
        Get
            Return _IfRWValue
        End Get
    End Property

    ''' <summary>
    ''' Collects every Key/Value pair under the first element named NodeName anywhere in the
    ''' document, at any depth. A missing node shows a message box and returns an empty dictionary,
    ''' not Nothing.
    ''' </summary>
    Public Function GetDictionary(ByVal NodeName As String) As Dictionary(Of String, String)
        Dim MenuDic As New Dictionary(Of String, String)
        Dim N As XmlNode
        If xmlDoc Is Nothing Then Return Nothing
        xmlNode = xmlDoc.SelectSingleNode("//" & NodeName)
        If xmlNode IsNot Nothing Then
            xmlNodeList = xmlNode.ChildNodes
            For Each N In xmlNodeList
                Recursion(N, MenuDic)
            Next
        Else
            MsgBox("Can't Find Node:" & NodeName)
        End If
        Return MenuDic
    End Function


    ''' <summary>
    ''' Depth-first walk over element nodes only; text and comment nodes and their subtrees are
    ''' skipped.
    ''' </summary>
    Private Sub Recursion(ByVal N As XmlNode, ByRef MenuDic As Dictionary(Of String, String))
        '递归读取菜单
        Dim childNodeList As XmlNodeList
        Dim childNode As XmlNode
        If N.NodeType = XmlNodeType.Element Then
            If N.Attributes("Key") IsNot Nothing Then
                ' A repeated Key makes Add throw, so each Key must be unique within the node. An
                ' element with Key but no Value attribute also throws.
                MenuDic.Add(N.Attributes("Key").Value.Trim, N.Attributes("Value").Value.Trim)
            End If
            If N.HasChildNodes Then
                childNodeList = N.ChildNodes
                For Each childNode In childNodeList
                    Recursion(childNode, MenuDic)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up every control's text by its Name in the Menu dictionary. Indexing a dictionary with
    ''' a missing name throws, so each named item needs a matching Key in the XML.
    ''' </summary>
    Public Sub InitMenu(ByVal MenuS As MenuStrip, ByVal ToolS As ToolStrip)
        Dim MenuDic As New Dictionary(Of String, String)
        Dim TM As ToolStripMenuItem
        Dim TI As ToolStripItem
        Dim TC As ToolStripComboBox
        MenuDic = GetDictionary("Menu")
        If MenuDic IsNot Nothing Then
            FrmMain.ToolStripStatusLabel1.Text = MenuDic(FrmMain.ToolStripStatusLabel1.Name)
            FrmMain.ToolStripStatusLabel2.Text = MenuDic(FrmMain.ToolStripStatusLabel2.Name)
            FrmMain.Button1.Text = MenuDic(FrmMain.Button1.Name)
            For i As Integer = 0 To MenuS.Items.Count - 1
                ' Mono merges unnamed window items of the maximized page into the menu bar.
                If TypeOf MenuS.Items(i) Is ToolStripMenuItem AndAlso MenuS.Items(i).Name <> "" Then
                    TM = CType(MenuS.Items(i), ToolStripMenuItem)
                    TM.Text = MenuDic(TM.Name)
                    For Each TI In TM.DropDownItems
                        ' Separators are skipped, so they need no Key entry.
                        If TI.GetType() IsNot GetType(ToolStripSeparator) Then
                            TI.Text = MenuDic(TI.Name)
                        End If
                    Next
                ElseIf TypeOf MenuS.Items(i) Is ToolStripComboBox Then
                    TC = CType(MenuS.Items(i), ToolStripComboBox)
                    If TC.Name = "ToolStripComboBox3" Then
                        TC.Items.Clear()
                        TC.Items.AddRange(GetParaArr("停止位"))
                        ' The combo box's Tag must already hold a valid index into the list loaded
                        ' from the named node.
                        TC.SelectedIndex = TC.Tag
                    End If
                    If TC.Name = "ToolStripComboBox1" Then
                        TC.Items.Clear()
                        TC.Items.Add("2400")
                        TC.Items.Add("4800")
                        TC.Items.Add("9600")
                        TC.Items.Add("115200")
                        ' Fixed four-item list; index 2 preselects 9600.
                        TC.SelectedIndex = 2
                    End If
                End If
            Next
            For Each TI In ToolS.Items
                ' Exact type comparisons are used, so derived item types such as status labels do
                ' not match and keep their text.
                If TI.GetType() Is GetType(ToolStripLabel) Then '标签
                    TI.Text = MenuDic(TI.Name)
                End If
                If TI.GetType() Is GetType(ToolStripButton) Or TI.GetType() Is GetType(ToolStripSplitButton) Then '按键
                    TI.Text = MenuDic(TI.Name)
                    TI.ToolTipText = MenuDic(TI.Name)
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Builds one tree node per XML element under TreeView, copying its Name, Form and Remark
    ''' attributes into NodeTag and storing that in the node's Tag.
    ''' </summary>
    Public Sub InitTreeView(ByVal aTreeView As TreeView)
        Dim TNode As System.Windows.Forms.TreeNode
        Dim XN As XmlNode
        ' Cleared first: under Mono clearing selects and opens a page, which reuses xmlNode.
        aTreeView.Nodes.Clear()
        xmlNode = xmlDoc.SelectSingleNode("//TreeView")
        If xmlNode IsNot Nothing Then
            xmlNodeList = xmlNode.ChildNodes
            For Each XN In xmlNodeList
                If XN.NodeType = XmlNodeType.Element Then
                    ' Every element in the tree needs Name, Form and Remark attributes; a missing
                    ' one throws here or in RecTreeNode.
                    TNode = New System.Windows.Forms.TreeNode(XN.Attributes("Name").Value)
                    NodeTag.frmName = XN.Attributes("Form").Value
                    NodeTag.frmInfo = XN.Attributes("Remark").Value
                    NodeTag.configName = XN.Attributes("Name").Value
                    TNode.Tag = NodeTag
                    aTreeView.Nodes.Add(TNode)
                    RecTreeNode(TNode, XN)
                End If
            Next
        Else
            MsgBox("Can't find XML")
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the XML element nesting under TNode to any depth, filling each child's Tag the same
    ''' way InitTreeView does.
    ''' </summary>
    Private Sub RecTreeNode(ByVal TNode As TreeNode, ByVal XN As XmlNode)
        Dim childNodeList As XmlNodeList
        Dim childNode As XmlNode
        Dim TChild As TreeNode
        If XN.HasChildNodes Then
            childNodeList = XN.ChildNodes
            For Each childNode In childNodeList
                If childNode.NodeType = XmlNodeType.Element Then
                    TChild = New System.Windows.Forms.TreeNode(childNode.Attributes("Name").Value)
                    NodeTag.frmName = childNode.Attributes("Form").Value
                    NodeTag.frmInfo = childNode.Attributes("Remark").Value
                    NodeTag.configName = childNode.Attributes("Name").Value
                    TChild.Tag = NodeTag
                    TNode.Nodes.Add(TChild)
                    RecTreeNode(TChild, childNode)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds one Alarm per direct child element of NodeName, in document order. A missing node
    ''' returns Nothing.
    ''' </summary>
    Public Function GetAlarms(ByVal NodeName As String) As List(Of Alarm)
        Dim AlarmList As New List(Of Alarm)
        Dim tempAlarm As Alarm
        Dim N As XmlNode
        If xmlDoc Is Nothing Then Return Nothing
        xmlNode = xmlDoc.SelectSingleNode("//" & NodeName)
        If xmlNode IsNot Nothing Then
            xmlNodeList = xmlNode.ChildNodes
            For Each N In xmlNodeList
                If N.NodeType = XmlNodeType.Element Then
                    tempAlarm = New Alarm
                    tempAlarm.AlarmName = N.Attributes("Name").Value
                    ' Val reads leading digits only: "12abc" gives 12, and a non-numeric value
                    ' gives 0.
                    tempAlarm.AlarmType = Val(N.Attributes("Type").Value)
                    AlarmList.Add(tempAlarm)
                End If
            Next
            Return AlarmList
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns the parameter entries under NodeName and, as a side effect, sets the base address,
    ''' the read flag and the offset used by RecConfig. The node must carry Addr and ReadValue
    ''' attributes.
    ''' </summary>
    Public Function GetConfigs(ByVal NodeName As String) As List(Of Config)
        Dim CList As New List(Of Config)
        Dim N As XmlNode
        If xmlDoc Is Nothing Then Return Nothing
        xmlNode = xmlDoc.SelectSingleNode("//" & NodeName)
        If xmlNode Is Nothing Then Return Nothing
        ' CLng parses the attribute, then the value is stored as UInt32, so a negative number or
        ' one above the UInt32 range throws.
        ConfigBasicAddr = CLng(xmlNode.Attributes("Addr").Value)
        ' The check ignores case: "yes" and "Yes" give True, and any other text gives False.
        _IfRWValue = IIf(xmlNode.Attributes("ReadValue").Value.ToUpper = "YES", True, False)
        ' Resetting the offset makes each list start at the base address.
        PYAddr = 0
        If xmlNode IsNot Nothing Then
            xmlNodeList = xmlNode.ChildNodes
            For Each N In xmlNodeList
                RecConfig(N, CList)
            Next
        Else
            Return Nothing
        End If
        Return CList
    End Function


    ''' <summary>
    ''' Any element with an Index attribute becomes an entry. The Index value itself is not read, so
    ''' addresses follow depth-first document order.
    ''' </summary>
    Private Sub RecConfig(ByVal N As XmlNode, ByRef Clist As List(Of Config))
        '递归读取参数
        Dim ChildNodeList As XmlNodeList
        Dim ChildNode As XmlNode
        Dim temp As Config
        If N.NodeType = XmlNodeType.Element Then
            If N.Attributes("Index") IsNot Nothing Then
                temp = New Config
                temp.Name = N.Attributes("Name").Value
                temp.InitValue = N.Attributes("Value").Value
                temp.ModValue = N.Attributes("Value").Value
                ' All three values start from the XML default, so a new list has nothing differing
                ' to write.
                temp.IndataValue = N.Attributes("Value").Value
                ' With Addr 100 and three Index elements, the entries get addresses 100, 101 and
                ' 102.
                temp.Address = ConfigBasicAddr + PYAddr
                PYAddr += 1
                Clist.Add(temp)
            End If
            If N.HasChildNodes Then
                ChildNodeList = N.ChildNodes
                For Each ChildNode In ChildNodeList
                    RecConfig(ChildNode, Clist)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the inner text of each child element of NodeName as a string array, or Nothing when
    ''' the node is missing.
    ''' </summary>
    Public Function GetParaArr(ByVal NodeName As String) As String()
        If xmlDoc Is Nothing Then Return Nothing
        Dim ParaSet As XmlNode = xmlDoc.SelectSingleNode("//ComboBoxItem")
        ' Because the expression starts with //, it matches the first NodeName element anywhere in
        ' the document, whatever ParaSet holds.
        xmlNode = ParaSet.SelectSingleNode("//" & NodeName)
        If xmlNode IsNot Nothing Then
            xmlNodeList = xmlNode.ChildNodes
            ' The array is sized by all child nodes, then trimmed to the element count after the
            ' loop.
            Dim SArr(xmlNodeList.Count - 1) As String
            Dim i As Integer = 0
            For Each N As XmlNode In xmlNodeList
                If N.NodeType = XmlNodeType.Element Then
                    SArr(i) = N.InnerText
                    i += 1
                End If
            Next
            ' With five child nodes of which two are comments, the array starts with five slots
            ' and is trimmed to three. With no elements, i is 0 and the array becomes empty.
            ReDim Preserve SArr(i - 1)
            Return SArr
        Else
            Return Nothing
        End If

    End Function


End Class

''' <summary>
''' Holds one parameter group: its base address, read flag, name and entries. Each entry's
''' IndataValue is the value to write and its ModValue is the value last read from the controller.
''' </summary>
Public Class RWConfig
    Private _Addr As UInt32
    Private _Name As String
    Private _ReadValue As Boolean
    Private _ConfigList As New List(Of Config)


    Public Property Addr() As UInt32
        Get
            Return _Addr
        End Get
        Set(ByVal value As UInt32)
            _Addr = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Public Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set
    End Property

    Public Property ConfigList() As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal value As List(Of Config))
            _ConfigList = value
        End Set
    End Property

    ''' <summary>
    ''' GetConfigs must run before ConfigAddr and IfRWValue are read, because it is the call that
    ''' sets them.
    ''' </summary>
    Public Sub New(ByVal C As Controller, ByVal NodeName As String)
        ConfigList = C.RXml.GetConfigs(NodeName)
        Me.Addr = C.RXml.ConfigAddr
        Me.IfRWValue = C.RXml.IfRWValue
        Me.Name = NodeName
    End Sub
    ''' <summary>
    ''' 获取控制器数据并赋值初值和模块值
    ''' </summary>
    Public Function ReadConfig() As Boolean
        ' Reads len registers from Addr and copies them into both IndataValue and ModValue, so
        ' right after a successful read no entry differs and WriteConfig sends nothing.
        If Me.ConfigList Is Nothing Then Return False
        Dim len As Integer = Me.ConfigList.Count
        ' For the 模块设置 group, the full list is read only when RealTimeData(170) is at least 53 and
        ' RealTimeData(169) is 715. Otherwise only the first 10 entries are read.
        If Me.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), Mod_ComProtocol.BigConfig.模块设置) Then
            If RealTimeData(170) >= 53 And RealTimeData(169) = 715 Then
                len = Me.ConfigList.Count
            Else
                len = 10
            End If
        End If
        ' InData is read only after the call reports success; its first len values map to entries
        ' 0 to len-1 in list order.
        If (Common.ReadWriteData(SysSetting.ModAddr, 3, Me.Addr, len, 0)) Then
            For i As Integer = 0 To len - 1
                Me.ConfigList(i).IndataValue = InData(i)
                Me.ConfigList(i).ModValue = InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same read as ReadConfig, but it refreshes only ModValue, so pending edits in IndataValue
    ''' survive and still differ for WriteConfig.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        If Me.ConfigList Is Nothing Then Return False
        Dim len As Integer = Me.ConfigList.Count
        If Me.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), Mod_ComProtocol.BigConfig.模块设置) Then
            If RealTimeData(170) >= 53 And RealTimeData(169) = 715 Then
                len = Me.ConfigList.Count
            Else
                len = 10
            End If
        End If
        If (Common.ReadWriteData(SysSetting.ModAddr, 3, Me.Addr, len, 0)) Then
            For i As Integer = 0 To len - 1
                Me.ConfigList(i).ModValue = InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' 初始化初值为缺省值
    ''' </summary>
    Public Sub InitValue()
        ' Resets every pending value to its XML default; each one that differs from ModValue will
        ' then be written by WriteConfig.
        For Each Cs As Config In Me.ConfigList
            Cs.IndataValue = Cs.InitValue
        Next
    End Sub

    ''' <summary>
    ''' 群写控制器配置，如果有不符合情况的，只写一个
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        ' percent is the fractional share of AvgBar per entry, so the bar advances even when
        ' there are more entries than AvgBar.
        Dim percent As Double = AvgBar / Me.ConfigList.Count
        ' Writes only entries whose IndataValue differs from ModValue, one register per call,
        ' advancing the progress bar from BarValue by AvgBar across the list.
        For i As Int16 = 0 To Me.ConfigList.Count - 1
            '接收比较
            If RealTimeData(170) < 21 Then '船级社未升级程序支持15个
                If Me.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), Mod_ComProtocol.BigConfig.传感器设置) Then
                    ' When RealTimeData(170) is below 21, the 传感器设置 group stops at index 469 and
                    ' entries from there on are not written.
                    If i = 469 Then
                        Exit For
                    End If
                End If
            End If
            '接收比较
            If RealTimeData(170) < 22 Then
                If Me.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), Mod_ComProtocol.BigConfig.传感器设置) Then
                    If i = 313 Then
                        ' When RealTimeData(170) is below 22, entry 313 or 356 holding 4 or more
                        ' ends the loop at that index.
                        If Me.ConfigList(i).IndataValue >= 4 Then Exit For
                    End If
                    If i = 356 Then
                        If Me.ConfigList(i).IndataValue >= 4 Then Exit For
                    End If
                End If

            End If

            '12台Modbus写入
            If Me.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), Mod_ComProtocol.BigConfig.模块设置) Then
                If RealTimeData(170) >= 53 And RealTimeData(169) = 715 Then
                Else
                    ' Outside the same RealTimeData condition used in ReadConfig, 模块设置 entries at
                    ' address 1610 or above are skipped.
                    If Me.ConfigList(i).Address >= 1610 Then Continue For
                End If
            End If
            If Me.ConfigList(i).IndataValue <> Me.ConfigList(i).ModValue Then
                ' CancelFlag is checked only when an entry needs writing, so unchanged entries are
                ' passed over even after cancellation.
                If Not CancelFlag Then
                    If Not Common.ReadWriteData(0, 6, Me.ConfigList(i).Address, Me.ConfigList(i).IndataValue, 0) Then
                        If MsgBox(Common.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Exclamation Or MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
                            ' Decrementing i cancels the loop's own increment, so Retry repeats
                            ' the same entry.
                            i -= 1
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If
            End If
            ' With BarValue 20, AvgBar 10 and 40 entries, percent is 0.25, and at i equal to 20
            ' the bar shows 25.
            ProgressBar.Value = BarValue + (i * percent)
        Next
        Return True
    End Function

End Class
