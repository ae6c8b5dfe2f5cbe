' Holds one controller's configuration groups and alarm list, and moves their values between the
' device, the screen and files. The constructor names the controller, passes the XML name to RXml,
' builds one RWConfig per BigConfig value and fills the StrList lookup arrays; InitAlarm must also
' run before the alarm and event-log code can index _AlarmList. The read, monitor and write
' methods go through Common.ReadWriteData, which leaves its result in the shared InData buffer, so
' each caller copies or decodes InData before the next call. Element 170 of RealTimeData, filled
' by ReadMonitoring, decides how many groups the config loops visit.
Imports System.Xml
Imports System.Windows.Forms


Public Class Controller

    ''' <summary>
    ''' Raised only at the end of a successful ReadEventlogF, after EventRecord is filled and
    ''' reordered.
    ''' </summary>
    Public Event ReadOverEvent()
    ''' <summary>
    ''' Raised by ClearEvent only after both clearing writes succeed.
    ''' </summary>
    Public Event Clear_Event()
    ''' <summary>
    ''' Set only by WriteConfigs, so ReadModConfigs moves the progress bar only while it runs as the
    ''' pre-write read.
    ''' </summary>
    Dim _ShowProessBar As Boolean = False

    Public RXml As ReadXml = New ReadXml

    Private _AlarmList As List(Of Alarm) = New List(Of Alarm)()
    Private _RWConfigList As List(Of RWConfig) = New List(Of RWConfig)()

    ''' <summary>
    ''' Returns the live list; InitAlarm replaces the instance, so a reference taken before
    ''' InitAlarm still points to the old list.
    ''' </summary>
    Public ReadOnly Property AlarmList() As List(Of Alarm)
        Get
            Return _AlarmList
        End Get
    End Property

    Public Property RWConfigList() As List(Of RWConfig)
        Get
            Return _RWConfigList
        End Get
        Set(ByVal value As List(Of RWConfig))
            _RWConfigList = value
        End Set
    End Property

    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Private _XmlName As String
    Public Property XmlName() As String
        Get
            Return _XmlName
        End Get
        Set(ByVal value As String)
            ' The setter also pushes the name into RXml, so RXml always follows this property.
            _XmlName = value
            Me.RXml.XmlName = _XmlName
        End Set
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal ControlName As String, ByVal xmlFilename As String)
        Me.Name = ControlName
        ' XmlName is assigned before InitConfigs and InitParaArr, so RXml has its file name when
        ' InitParaArr queries it.
        Me.XmlName = xmlFilename
        Me.RXml.XmlName = Me.XmlName
        InitConfigs()
        InitParaArr()
    End Sub

    Public Sub InitForm(ByVal MenuS As MenuStrip, ByVal ToolS As ToolStrip, ByVal TV As TreeView)
        Me.RXml.InitMenu(MenuS, ToolS)
        Me.RXml.InitTreeView(TV)
    End Sub


    ''' <summary>
    ''' Clearing first lets this run again without duplicating groups; the result is 19 RWConfig
    ''' objects in BigConfig order 0 to 18, each named by its enum name, and that order decides
    ''' which groups the read and write loops reach before they stop.
    ''' </summary>
    Public Sub InitConfigs()
        RWConfigList.Clear()
        Dim i As Byte
        Dim RWConfig As RWConfig
        For i = 0 To 18
            RWConfig = New RWConfig(Me, [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), CType(i, Mod_ComProtocol.BigConfig)))

            RWConfigList.Add(RWConfig)
        Next
    End Sub

    Public Sub InitAlarm()
        ' Index i of this list is alarm bit i in BitData and the alarm that EventLogName reaches
        ' by offset, so the XML order must match the device.
        _AlarmList = Me.RXml.GetAlarms("Alarm")
    End Sub

    Public Function ReadConfigs() As Boolean
        ProgressBar.Value = 0
        ProgressBar.Visible = True

        ' Progress step is 98 \ 19 = 5 with the 19 groups, so the bar reaches at most 95; an empty
        ' list would make this division fail.
        Dim Pagenum As Byte = 98 \ RWConfigList.Count
        Dim i As Byte = 1

        For Each RWConfig As RWConfig In RWConfigList
            ' With element 170 below 25, the loop ends at the first 扩展输入口 or 扩展输出口 group, so that
            ' group and every later one are neither read nor counted.
            If RealTimeData(170) < 25 Then
                If RWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.扩展输入口) _
                    OrElse RWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.扩展输出口) Then
                    Exit For
                End If
            End If


            ' With element 170 below 43, the loop ends at the AIN8 group in the same way.
            If RealTimeData(170) < 43 Then
                If RWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.AIN8) Then
                    Exit For
                End If
            End If

            If RWConfig.IfRWValue Then
                If RWConfig.ReadConfig() Then
                    ProgressBar.Value = i * Pagenum
                    If RealTimeData(170) < 21 Then
                        '传感器20个数不能修改，需要恢复原值
                        If RWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.传感器设置) Then
                            ' These 16 entries of the 传感器设置 group, indexes 469 to 484, get back
                            ' InitValue after the read, replacing what the device returned.
                            For j As Integer = 469 To 484
                                RWConfig.ConfigList(j).IndataValue = RWConfig.ConfigList(j).InitValue
                            Next
                        End If
                    End If
                Else
                    ' The first failed group stops the whole read; groups read before it keep
                    ' their new values.
                    MsgBox(Common.Info(info_Text.读取数据失败), vbOKOnly + vbInformation)
                    ProgressBar.Visible = False
                    Return False
                End If
            End If
            i += 1
        Next
        ProgressBar.Visible = False
        Return True
    End Function

    Public Function ReadModConfigs() As Boolean
        ' Step is 30 \ 19 = 1, so when shown the bar goes from 1 to 19, inside the first 30 of the
        ' 100 that WriteConfigs uses.
        Dim Pagenum As Byte = 30 \ RWConfigList.Count
        Dim i As Byte = 1

        For Each RWConfig As RWConfig In RWConfigList
            ' Checked before each group; once remote control is on, the method stops and reports
            ' success without reading the rest.
            If ComCmd.RemoteControl Then Return True
            If RealTimeData(170) < 25 Then
                If RWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.扩展输入口) _
                    OrElse RWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.扩展输出口) Then
                    Exit For
                End If
            End If


            If RealTimeData(170) < 43 Then
                If RWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.AIN8) Then
                    Exit For
                End If
            End If


            If RWConfig.IfRWValue Then
                If RWConfig.ReadModValue() Then
                    If _ShowProessBar Then
                        ProgressBar.Value = i * Pagenum
                    End If
                Else
                    Return False
                End If
            End If
            i += 1
        Next
        Return True
    End Function


    Public Function ReadMonitoring() As Boolean
        Dim ret As Boolean
        ' Function 3 reads 48 words from address 0 into BitData; this must be copied out before
        ' the second read overwrites InData.
        ret = Common.ReadWriteData(sysSetting.ModAddr, 3, 0, 48, 0)
        If ret = False Then Return False
        InData.CopyTo(BitData, 0)

        ' Then 246 words from JianKongAddr fill RealTimeData, which holds element 170 used by the
        ' config loops.
        ret = Common.ReadWriteData(sysSetting.ModAddr, 3, JianKongAddr, 246, 0)
        If ret = False Then Return False
        InData.CopyTo(RealTimeData, 0)

        SetAlarmBit()

        Return True
    End Function

    ''' <summary>
    ''' Alarm i takes bit i Mod 16 of word i \ 16, as tested by BitDataN; for example alarm 37 reads
    ''' bit 5 of word 2. The list must have no more than 48 × 16 entries to stay inside BitData.
    ''' </summary>
    Private Sub SetAlarmBit()
        For i As Int16 = 0 To _AlarmList.Count - 1
            If BitDataN(BitData(i \ 16), i Mod 16) Then
                _AlarmList(i).State = True
            Else
                _AlarmList(i).State = False
            End If
        Next
    End Sub

    Public Function ReadName() As String
        Dim name As String
        ' One word at address 217; a value of 7 gives "APC7". On failure the current Name is
        ' returned unchanged.
        Dim ret As Boolean = Common.ReadWriteData(sysSetting.ModAddr, 03, 217, 1, 0)
        If ret = False Then Return Me.Name
        name = "APC" & InData(0)
        Return name
    End Function

    Public Function WriteConfigs() As Boolean
        ProgressBar.Value = 0
        ProgressBar.Visible = True
        ' Set before the pre-read so that ReadModConfigs moves the bar, then cleared so the write
        ' phase owns it.
        _ShowProessBar = True

        '写配置前先读取下，避免瞎子点灯——若是一样的还好，若是不一样瞎就糟糕了。
        Dim readOk As Boolean = ReadModConfigs()

        If readOk = False Then
            ProgressBar.Visible = False
            _ShowProessBar = False
            Return False
        End If

        _ShowProessBar = False

        ' Each group gets a slice of 70 \ 19 = 3 on the bar, starting at 30 + position × 3, so
        ' group 0 starts at 30 and group 18 at 84.
        Dim num As Byte = (70 \ RWConfigList.Count)
        Dim slastNum As Byte = 0
        For Each oRWConfig As RWConfig In RWConfigList
            ' The same element 170 limits as in ReadConfigs, so writing stops at the same group
            ' the read stopped at.
            If RealTimeData(170) < 25 Then
                If oRWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.扩展输入口) _
                    OrElse oRWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.扩展输出口) Then
                    Exit For
                End If
            End If


            If RealTimeData(170) < 43 Then
                If oRWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.AIN8) Then
                    Exit For
                End If
            End If

            If oRWConfig.IfRWValue Then
                If oRWConfig.WriteConfig((30 + slastNum * num), num) Then
                Else
                    ProgressBar.Visible = False
                    Return False
                End If
            End If
            ' Counts every visited group, written or not, so each slice stays tied to the group's
            ' position.
            slastNum += 1
        Next
        ProgressBar.Visible = False
        Return True
    End Function

    ''' <summary>
    ''' Resets every group through its own InitValue; nothing is sent to the device here.
    ''' </summary>
    Public Sub InitValue()
        For Each RWConfig As RWConfig In RWConfigList
            RWConfig.InitValue()
        Next
    End Sub


    Public Function ReadEventlogF() As Boolean
        Dim EventNum As Short
        Dim ReadPoint As Short
        ' Registers 10000 and 10001 hold the record count and a read pointer used later to order
        ' the records.
        If Not Common.ReadWriteData(sysSetting.ModAddr, 3, 10000, 2, 0) Then Return False
        EventNum = InData(0)
        ReadPoint = InData(1)
        Dim index As Byte
        Dim i, k As Short
        Dim s As String

        If EventNum < 0 Then Return False

        ' An empty log still leaves EventRecord with one default element, and no ReadOverEvent is
        ' raised.
        If EventNum = 0 Then
            ReDim EventRecord(0)
            Return True
        End If

        ReDim EventRecord(EventNum - 1)
        ' Each record is four words: type and item, year and month, day and hour, minute and
        ' second, each pair split into high and low byte.
        If Not Common.ReadWriteData(sysSetting.ModAddr, 3, 10002, 4 * EventNum, 0) Then Return False
        k = 0
        For i = 0 To EventNum * 4 - 1 Step 4
            ' High byte of the first word picks the type text and the alarm offset in
            ' EventLogName; the low byte is the item within that type.
            index = InData(i) >> 8
            Select Case index
                Case 0
                    EventRecord(k).EventType = Common.Info(ParaSet.info_Text.开停机事件)  '发动机运行事件（包括开机，停机，怠速，快怠速）
                Case 1
                    EventRecord(k).EventType = Common.Info(ParaSet.info_Text.停机报警事件)
                Case 2
                    EventRecord(k).EventType = Common.Info(ParaSet.info_Text.散热停机报警)
                Case 3
                    EventRecord(k).EventType = Common.Info(ParaSet.info_Text.故障怠速报警)   '仅限交流机组
                Case Else
                    EventRecord(k).EventType = " "
            End Select
            s = EventLogName(index, InData(i) Mod 256)
            ' An empty name ends decoding, leaving the remaining EventRecord entries at their
            ' defaults.
            If Len(s) = 0 Then Exit For
            EventRecord(k).EventItem = s
            ' Right(..., 2) keeps the last two digits of each byte, and the year gets "20" in
            ' front of its two digits.
            EventRecord(k).EventDate = "20" & Microsoft.VisualBasic.Right(Format(InData(i + 1) >> 8, "00"), 2) & "-" & Microsoft.VisualBasic.Right(Format(InData(i + 1) Mod 256, "00"), 2) & "-" & Microsoft.VisualBasic.Right(Format(InData(i + 2) >> 8, "00"), 2)
            EventRecord(k).EventTime = Format(InData(i + 2) Mod 256, "00") & ":" & Format(InData(i + 3) >> 8, "00") & ":" & Format(InData(i + 3) Mod 256, "00")
            k = k + 1
        Next

        ' Below 99 records the whole array is reversed. From 99 on, the two parts split at
        ' ReadPoint are reversed separately: with 100 records and ReadPoint 30, entries 0 to 29
        ' and entries 30 to 99 are each reversed in place.
        If EventNum < 99 Then
            Array.Reverse(EventRecord)
        Else
            If ReadPoint = 0 Then
                Array.Reverse(EventRecord)
            ElseIf ReadPoint < 0 OrElse ReadPoint > EventNum Then
                Return False
            Else
                Array.Reverse(EventRecord, 0, ReadPoint)
                Array.Reverse(EventRecord, ReadPoint, EventNum - ReadPoint)
            End If
        End If

        RaiseEvent ReadOverEvent()
        Return True
    End Function

    ''' <summary>
    ''' Type 0 reads StrList.EventMark; types 1, 2 and 3 index the alarm list at 16, 192 and 256
    ''' plus the item, so item 4 of type 2 is alarm 196.
    ''' </summary>
    Private Function EventLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        Select Case num
            Case 0
                Return StrList.EventMark(Num1)
            Case 1
                Dim index As Short = 16 + Num1
                Return _AlarmList(index).AlarmName
            Case 2
                Dim index As Short = 192 + Num1
                Return _AlarmList(index).AlarmName
            Case 3
                Dim index As Short = 256 + Num1
                Return _AlarmList(index).AlarmName
            Case Else
                Return " "
        End Select
    End Function

    Public Function ClearEvent() As Boolean
        ' Function 6 writes zero to the count and pointer registers that ReadEventlogF reads, here
        ' at unit address 0 rather than sysSetting.ModAddr.
        If Not Common.ReadWriteData(0, 6, 10000, 0, 0) Then Return False
        If Not Common.ReadWriteData(0, 6, 10001, 0, 0) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function


    Public Function SaveConfigs(ByVal FileName As String, ByVal ConfigNames As String()) As Boolean
        If Len(FileName) < 5 Then Return False   '看看文件和文件路径损坏没有
        Dim xws As XmlWriterSettings = New XmlWriterSettings()
        xws.Indent = True
        ' Layout is Controller, then Info with Version and ConName, then Config with one element
        ' per group, then ConfigNames.
        Using xwr As XmlWriter = xmlwriter.Create(FileName, xws)
            xwr.WriteStartElement("Controller")
            xwr.WriteStartElement("Info") 'start info
            xwr.WriteElementString("Version", Application.ProductVersion)
            xwr.WriteElementString("ConName", Name)
            xwr.WriteEndElement() 'end info
            xwr.WriteStartElement("Config") 'start header
            Dim cnt As Integer = 0 '配置的个数
            For Each RWConfig As RWConfig In RWConfigList
                ' Groups not marked readable still get an empty element, so the file lists all 19
                ' group names.
                xwr.WriteStartElement(RWConfig.Name)
                If RWConfig.IfRWValue Then
                    For Each Config As Config In RWConfig.ConfigList
                        cnt += 1
                        ' The counter runs across all groups and is never reset, so if the first
                        ' group has 10 entries the next group starts at N0011; LoadConfigs ignores
                        ' these names and uses child order only.
                        xwr.WriteStartElement("N" & Format(cnt, "0000"))
                        xwr.WriteAttributeString("Value", Config.IndataValue)
                        xwr.WriteAttributeString("Name", Config.Name)
                        xwr.WriteEndElement()
                    Next
                End If
                xwr.WriteEndElement()
            Next '保存控制器的配置信息
            xwr.WriteEndElement()   ' end header
            '保存单元序号和名称到xml文件中
            xwr.WriteStartElement("ConfigNames")
            For Each ConfigName As String In ConfigNames
                ' Each entry must be "name=value"; an entry without "=" makes strArr(1) throw.
                Dim strArr As String() = Split(ConfigName, "=")
                xwr.WriteElementString(strArr(0).Replace(" ", ""), strArr(1)) '去除xml节点名的所有空格字符以兼容部分版本的xml解析器
            Next
            xwr.WriteEndElement()
            xwr.WriteEndElement() 'end Controller
            xwr.Flush()
        End Using
        Return True
    End Function

    Public Function LoadConfigs(ByVal FileName As String, ByVal ConfigNames As String()) As Boolean
        Dim index As Integer = 0 '配置的个数
        Try
            Dim doc As XmlDocument = New XmlDocument()
            doc.XmlResolver = Nothing
            doc.Load(FileName)
            Dim xNsm As XmlNode = doc.SelectSingleNode("//ConName")
            Dim ConName As String = xNsm.InnerText
            ' A file saved by a differently named controller is refused before any value changes.
            If ConName <> Name Then
                Return False
            End If
            For Each RWConfig As RWConfig In RWConfigList
                If RWConfig.IfRWValue Then
                    Dim xns As XmlNode = doc.SelectSingleNode("//" & RWConfig.Name)
                    ' A missing group element stops loading all later groups, yet ConfigNames is
                    ' still read and True is returned.
                    If xns Is Nothing Then Exit For
                    index = 0
                    For Each xn As XmlNode In xns.ChildNodes
                        ' Values go by child position into ConfigList; Val keeps only the leading
                        ' number, so text that does not start with a number loads as 0.
                        RWConfig.ConfigList(index).IndataValue = Val(xn.Attributes("Value").Value)
                        index += 1
                    Next
                End If
            Next
            xNsm = doc.SelectSingleNode("//ConfigNames")
            index = 0
            For Each xn As XmlNode In xNsm.ChildNodes
                ' ConfigNames must be at least as long as the number of saved children, or the
                ' exception sends the method into the text-format path.
                ConfigNames(index) = xn.InnerText
                index += 1
            Next
            Return True
        Catch ex As Exception
            Dim sr As System.IO.StreamReader
            Dim temp As String
            sr = My.Computer.FileSystem.OpenTextFileReader(FileName)
            Try
                temp = sr.ReadLine()
                ' The text after the first "=" must equal Name exactly, so a trailing space or
                ' different name refuses the file.
                temp = temp.Substring(temp.IndexOf("=") + 1)
                If temp <> Name Then  '文件最后有换行
                    Return False
                End If
                For Each RWConfig As RWConfig In RWConfigList

                    If RWConfig.IfRWValue Then
                        index = 0
                        For Each Config As Config In RWConfig.ConfigList
                            If RWConfig.Name = "传感器设置" Then
                                ' The 传感器设置 group takes only its first 469 lines and the 发动机设置
                                ' group its first 55; the 扩展输入口 and 扩展输出口 groups take none.
                                If index = 469 Then Exit For
                                index += 1
                            End If
                            If RWConfig.Name = "发动机设置" Then
                                If index = 39 + 16 Then Exit For
                                index += 1
                            End If
                            If RWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.扩展输入口) Then
                                Exit For
                            End If
                            If RWConfig.Name = [Enum].GetName(GetType(Mod_ComProtocol.BigConfig), BigConfig.扩展输出口) Then
                                Exit For
                            End If
                            ' A file with too few lines makes ReadLine return Nothing and
                            ' Substring throw, which returns False with earlier values already
                            ' changed.
                            temp = sr.ReadLine()
                            temp = temp.Substring(temp.IndexOf("=") + 1)
                            Config.IndataValue = Val(temp)

                        Next
                    End If
                Next
                For index = 0 To ConfigNames.Length - 1
                    temp = sr.ReadLine()
                    temp = temp.Substring(temp.IndexOf("=") + 1)
                    ' The last lines fill ConfigNames in order, trimmed, one per element of the
                    ' given array.
                    ConfigNames(index) = Trim(temp)
                Next '加载单元序号和名称
                Return True
            Catch exx As Exception
                Return False
            Finally
                sr.Close()
            End Try
        End Try
    End Function


    ''' <summary>
    ''' Fills the shared StrList arrays from the XML groups named by each key; EventMark is what
    ''' EventLogName uses for type 0 records.
    ''' </summary>
    Public Sub InitParaArr()
        StrList.info_Text_C = Me.RXml.GetParaArr("InfoText")

        StrList.EngineType = Me.RXml.GetParaArr("发动机组类型")
        StrList.ActionType = Me.RXml.GetParaArr("动作类型")
        StrList.TemperatureType = Me.RXml.GetParaArr("温度曲线类型")
        StrList.PressureType = Me.RXml.GetParaArr("压力曲线类型")
        StrList.PercentageType = Me.RXml.GetParaArr("液位曲线类型")
        StrList.TemperatureType_AIN8 = Me.RXml.GetParaArr("温度曲线类型_AIN8")
        StrList.PressureType_AIN8 = Me.RXml.GetParaArr("压力曲线类型_AIN8")
        StrList.PercentageType_AIN8 = Me.RXml.GetParaArr("液位曲线类型_AIN8")
        StrList.SensorAction = Me.RXml.GetParaArr("传感器动作类型")
        StrList.SensorType = Me.RXml.GetParaArr("传感器类型")
        StrList.SensorTypeAIN8 = Me.RXml.GetParaArr("传感器类型AIN8")
        StrList.SensorOtherType = Me.RXml.GetParaArr("其他传感器类型")
        StrList.MPaType = Me.RXml.GetParaArr("MPa曲线类型")
        StrList.FlowType = Me.RXml.GetParaArr("流量曲线类型")
        StrList.Input = Me.RXml.GetParaArr("输入口")
        StrList.InputAV = Me.RXml.GetParaArr("输入口有效类型")
        StrList.InputRanage = Me.RXml.GetParaArr("输入口有效范围")
        StrList.Output = Me.RXml.GetParaArr("输出口")
        StrList.OutputAV = Me.RXml.GetParaArr("输出口有效类型")
        StrList.OutputAndAV = Me.RXml.GetParaArr("与输出有效类型")
        StrList.PowerMode = Me.RXml.GetParaArr("上电模式")
        StrList.CheckMode = Me.RXml.GetParaArr("奇偶校验")
        StrList.LanguageMode = Me.RXml.GetParaArr("语言")
        StrList.LoadMode = Me.RXml.GetParaArr("带载设置")
        StrList.CycleMode = Me.RXml.GetParaArr("循环设置")
        StrList.WeekList = Me.RXml.GetParaArr("星期设置")
        StrList.DayHourMin = Me.RXml.GetParaArr("日时分")
        StrList.AdjustSpeedInterface = Me.RXml.GetParaArr("调速接口类型")  ''调速方式
        StrList.EventMark = Me.RXml.GetParaArr("历史记录标示")
        StrList.GensState = Me.RXml.GetParaArr("发电机状态")
        StrList.RemoteStartState = Me.RXml.GetParaArr("远程开机状态")
        StrList.EnableStr = Me.RXml.GetParaArr("使能设置")
        StrList.StartCondition = Me.RXml.GetParaArr("启动条件")
        StrList.DeadlineAction = Me.RXml.GetParaArr("授权时间到动作")
        StrList.ClockType = Me.RXml.GetParaArr("维护计时方式")
        StrList.UnitDisplay = Me.RXml.GetParaArr("单位显示设置")
        StrList.AdjustSpeedTarget = Me.RXml.GetParaArr("调速稳定对象")
        StrList.UloadIdleRunEnable = Me.RXml.GetParaArr("未带载时怠速运行")
        StrList.FlowUnit = Me.RXml.GetParaArr("流量单位")
        StrList.ChargeSource = Me.RXml.GetParaArr("充电机信号来源")
    End Sub
End Class
