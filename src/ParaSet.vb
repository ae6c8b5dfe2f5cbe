''' <summary>
''' Holds program-wide text data: an enumeration that gives each message a fixed integer identifier,
''' and one shared structure whose string-array fields hold option and label lists. Members of a
''' Module are shared, so every part of the program reads and writes the same StrList. Nothing here
''' fills the arrays, so each stays Nothing until something assigns it.
''' </summary>
Module ParaSet
    ''' <summary>
    ''' Values run from 0 to 74 with no gaps. 总数 has no explicit value, so VB gives it the previous
    ''' value plus one, which is 75 and equals the number of entries above it. A new entry inserted
    ''' in the middle without its own value would also get the previous value plus one and duplicate
    ''' a number already in use.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败 = 1
        写入数据失败 = 2
        文件类型错误 = 3
        打开文件时出错 = 4
        提示 = 5
        警告 = 6
        错误 = 7
        读取配置完成 = 8
        模块配置写入完成 = 9
        未连接 = 10
        已连接 = 11
        清除历史记录提示 = 12
        字符不存在_请选用其它字符 = 13
        误差太大_不能写入 = 14
        警告报警 = 15
        停机报警 = 16
        跳闸报警 = 17
        关于 = 18
        同样的设置已经存在输入口 = 19
        确认将配置写入模块_非专业人员请勿操作 = 20
        清除历史记录失败 = 21
        清除历史记录成功 = 22
        读取配置数据错误 = 23
        初始化配置文件不存在_请与厂家联系 = 24
        修改 = 25
        的默认配置后再重新起动 = 26
        初始化错误 = 27
        保存 = 28
        文件保存成功 = 29
        文件不存在 = 30
        缺少字库文件_请与厂家联系 = 31
        保存历史记录成功 = 32
        没有要保存的内容 = 33
        新建 = 34
        密码输入不一致 = 35
        密码错误或无权操作 = 36
        跳闸不停机 = 37
        字库不正确_请与厂家联系 = 38
        确定要取消 = 39
        读历史记录成功 = 40
        读历史记录失败 = 41
        开停机事件 = 42
        停机报警事件 = 43
        跳闸停机报警 = 44
        网络检测失败 = 45
        跳闸不停机报警 = 46
        输入显示内容 = 47
        输入站点信息 = 48
        退出 = 49
        输入传感器名称 = 50
        是否打开此应用程序 = 51
        打印完毕 = 52
        打印发生错误 = 53
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替 = 54
        输入维护报警显示字符串 = 55
        输出口备注显示字符串 = 56
        请选择正确的控制器型号 = 57
        仅当端口通过USB连接时可用 = 58
        该控制器软件尚未上传_请通知厂商 = 59
        您的版本号有误_请通知厂商 = 60
        当前版本 = 61
        最新版本 = 62
        您确定要更新吗 = 63
        公共故障怠速报警 = 64
        公共散热停机报警 = 65
        当前模块与连接模块的型号不符 = 66
        故障怠速报警 = 67
        散热停机报警 = 68
        文件错误请与厂家联系 = 69
        该型号控制器的测试软件尚未上传 = 70
        网络连接超时 = 71
        输入维护标签 = 72
        通讯已连接是否读取配置 = 73
        同样的设置已经存在扩展输入口 = 74
        总数
    End Enum


    ''' <summary>
    ''' There is a single shared instance. Because _ItemList is a Structure, assigning StrList to
    ''' another variable copies the structure, but the copy's array fields still refer to the same
    ''' arrays.
    ''' </summary>
    Public StrList As _ItemList
    ''' <summary>
    ''' It holds only array references and has no constructor, so a new _ItemList starts with every
    ''' field set to Nothing. Code must assign an array to a field before indexing it or reading its
    ''' Length.
    ''' </summary>
    Structure _ItemList
        Public info_Text_C() As String '帮助信息
        Public EngineType() As String '发动机类型
        Public ActionType() As String '控制器类型
        Public TemperatureType() As String '温度类型（限制于AIN1-AIN7）
        Public PressureType() As String '压力类型（限制于AIN1-AIN7）
        Public PercentageType() As String '百分比类型（限制于AIN1-AIN7）
        Public TemperatureType_AIN8() As String '温度类型（限制于AIN8)
        Public PressureType_AIN8() As String '压力类型（限制于AIN8)
        Public PercentageType_AIN8() As String '百分比类型（限制于AIN8)
        Public MPaType() As String '压力类型（MPa）
        Public FlowType() As String '流速类型
        Public SensorAction() As String '传器器动作
        Public SensorType() As String '传感器
        Public SensorTypeAIN8() As String '传感器(限制于AIN8）
        Public SensorOtherType() As String '其它传感器
        Public Input() As String '输入口
        Public InputAV() As String '输入口AV版本
        Public InputRanage() As String '输入口低电平有效
        Public Output() As String '输出口
        Public OutputAV() As String '输出口AV版本
        Public OutputAndAV() As String '输出口和AV版本
        Public PowerMode() As String '电源类型
        Public CheckMode() As String '检测方式
        Public LanguageMode() As String '语言
        Public LoadMode() As String '负载类型
        Public CycleMode() As String '循环类型
        Public WeekList() As String '星期
        Public DayHourMin() As String '时分秒
        Public AdjustSpeedInterface() As String '接口类型
        Public EventMark() As String '事件标记
        Public GensState() As String '发电机状态
        Public RemoteStartState() As String '远控起机状态
        Public EnableStr() As String '使能字符
        Public StartCondition() As String '起机条件
        Public DeadlineAction() As String '停机期限动作
        Public ClockType() As String '时钟校准类别
        Public UnitDisplay() As String '单位制显示
        Public AdjustSpeedTarget() As String '转速调节目标
        Public UloadIdleRunEnable() As String '空载降速使能
        Public FlowUnit() As String '流速单位
        Public ChargeSource() As String '充电器电源
    End Structure
End Module
