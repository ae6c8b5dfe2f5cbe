' Holds the program-wide state shared by MainFun.MainWork and the forms: the controller objects,
' the ComCmd request flags that UI code sets and MainWork's steps consume and clear, the ZK
' font-table buffers, the InData reply buffer, and the settings, curve, event and label
' structures. Module field initialisers run when the module is first used, so ProgressBar takes
' FrmMain's progress bar at that moment.
Imports APC615

Friend Module Define
#Region "定义窗体 "
    Public WithEvents fr As New Form

    ''' <summary>
    ''' Collapses FrmMain.Panel1 when the pointer enters this form, but only while SplitState is
    ''' False; otherwise the panel is left as it is.
    ''' </summary>
    Public Sub fr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fr.MouseEnter
        If FrmMain.SplitState = False And FrmMain.Panel1.Visible = True Then
            FrmMain.Panel1.Visible = False
        End If
    End Sub

    Public ProgressBar As ToolStripProgressBar = FrmMain.ToolStripProgressBar1

#End Region

#Region "声明控制器"
    ''' <summary>
    ''' ContrMonitor is the polled device and ContrConfig the configuration being edited. MainWork
    ''' rebuilds ContrMonitor when the device reports a new name, and compares the two names before
    ''' reading a configuration.
    ''' </summary>
    Public ContrConfig As Controller
    Public ContrMonitor As Controller

    ''0713
    Public APC615ContrConfig As New APC615.APC615Controller
    Public APC615ContrMonitor As New APC615.APC615Controller

    Public CurrentContr As APC615.APC615
    Public CurrentMonitor As APC615.APC615

    Public CurrentContr715N As APC715N.APC715N
    Public CurrentMonitor715N As APC715N.APC715N

    Public CurrentContr1700 As APC1700.APC1700
    Public CurrentMonitor1700 As APC1700.APC1700

#End Region

#Region "声明变量"
    Public Tmr_Rxd_Flag As Boolean
    Public CancelFlag As Boolean = False

    Public Structure ZK
        ''' <summary>
        ''' A configuration write rewrites the font area first only when this is True and ByteNum is
        ''' non-empty. MainWork sets this False once the font is written, and empties ByteNum when
        ''' the font is skipped.
        ''' </summary>
        Public Shared WriteZiKuFlag As Boolean = True
        Public Shared MenuString As String
        ''' <summary>
        ''' MainWork's Ucode read fills each text/Ucode pair: the Ucode string gets four hex digits
        ''' per code and the text string gets the matching character.
        ''' </summary>
        Public Shared StrWord As String
        Public Shared StrWordUcode As String
        Public Shared OtherStrWordUcode As String
        Public Shared OtherStrWord As String
        Public Shared OtherStrAscUcode As String
        Public Shared OtherStrAsc As String
        Public Shared LabelStrWord As String
        Public Shared LabelStrWordUcode As String
        Public Shared ByteNum As String = ""
        ''' <summary>
        ''' Group sizes read from registers 20000 to 20003, the same number as ChineseUcode_Addr.
        ''' </summary>
        Public Shared ZK_Num_HZ As Integer
        Public Shared ZK_Num_OHZ As Integer
        Public Shared ZK_Num_OASC As Integer
        Public Shared ZK_Num_Label As Integer
        Public Const Chinese_Addr As ULong = &H803C000  '中文字库的起始物理地址     134463488UL
        Public Const Other_Addr As ULong = &H8049000   '其它字库的起始物理地址  134516736UL
        Public Const MainotherString_Addr As ULong = &H8038000  '辅助字库的起始物理地址    134447104UL
        Public Const ChineseUcode_Addr As ULong = 20000UL
        Public Shared WStrWordUcodeFlag As Boolean
        Public Shared WriteChinese As Boolean
        Public Shared WriteOther As Boolean
        Public Shared WritingLang As Boolean
        Public Shared WritingZK As Boolean
        Public Shared LanguagePath As String
        Public Shared LanguageNameStr As String
        ''' <summary>
        ''' This is the only instance field. Visual Basic requires a structure to have at least one,
        ''' and every other member here is Shared or Const.
        ''' </summary>
        Public Reserve As Integer
    End Structure
    Public RealTimeData() As UInt16
    Public BitData() As UInt16
    ''' <summary>
    ''' Values run 0 to 3 in order. MainWork tests SysSetting.Language both against these members
    ''' and against the bare values 0 and 2.
    ''' </summary>
    Public Enum LanguageType As Byte
        简体中文
        英文
        繁体中文
        其它
    End Enum
    '命令标志
    Public Structure Cmd
        Public RConfig As Boolean
        Public WConfig As Boolean
        ''' <summary>
        ''' 0 means no key is pending. A value n makes MainWork write coil n - 1 (3 writes coil 2),
        ''' then reset this to 0.
        ''' </summary>
        Public RemoteControl As Byte
        Public RData As Byte
        Public RModeConfig As Boolean
        Public RLCDDisPlay As Boolean
        Public ClrEventLog As Boolean
        Public ReadEventLog As Boolean
        Public ReadJZData As Boolean
        ''' <summary>
        ''' The high 16 bits hold the device address and the low 16 bits the first register. Any
        ''' non-zero value makes the next MainWork call jump straight to the write step; for
        ''' example, &amp;H00010200 writes to device 1 starting at register &amp;H200.
        ''' </summary>
        Public WriteJZData As UInt32
        Public WriteClearFlash As Boolean
        Public WriteChars As Boolean
        Public WriteLangString As Boolean
        Public ReadUcode As Boolean
    End Structure
    Public NodeTag As NodeTagInfo
    Public ComCmd As Cmd
    Public ReadWriteFlag As Boolean
    Public YzCode As Byte, ComStyle As Byte = 0, CRCL, CRCH As Byte
    Public InData() As UInt16

    ''' <summary>
    ''' A value of 0 makes MainWork show the password dialog before a protected step. Each step then
    ''' proceeds only for its own set of levels between 1 and 5.
    ''' </summary>
    Public OperatePower As Byte
    Public SysSetting As _SysSetting

    Public WorkNum As Byte

    Public Curve_Type As Byte
    Public Curve_Mpa As Boolean
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox

    Public DisCurve As Curve

    Public Structure NodeTagInfo
        Public frmName As String
        Public frmInfo As String
        Public configName As String

    End Structure
    Public Structure Curve
        Public Points() As Point
    End Structure
    Public Enum CurveType
        温度曲线
        油压曲线
        液位曲线
        MPa曲线
        流量曲线_出水压力
        水压曲线
        流量曲线_常规
        震动曲线
    End Enum

    Public Enum ComType As Byte
        USB
        Com
        TCP_IP
    End Enum
#Region "定义结构体和系统配置文件读写"
    Public Structure _SysSetting
        Public ModName As String
        Public ModAddr As Byte
        Public ComName As String
        Public EngineerPw As String
        Public UserPw As String
        Public UserLimit As Byte
        Public Language As Byte
        Public StartUpdate As Boolean
        Public StopBit As Byte
        Public BaudRate As Integer
        Public CheckBit As Byte
    End Structure
    Public Enum Pressure_Unit As Byte
        kPa
        MPa
        Bar
    End Enum
    Public PressureUnit As Pressure_Unit = Pressure_Unit.kPa

    Public Structure ContrInfo
        Public Const APC715 As String = "APC715"
        Public Const APC716 As String = "APC716"
        Public Const APC615 As String = "APC615"
        Public Const APC715N As String = "APC715N"
        Public Const APC1700 As String = "APC1700"

        Private Cname As String
    End Structure
    Public Structure _Config_string
        '报警配置
        Public 传感器1字符串, 传感器2字符串, 传感器3字符串, 传感器4字符串, 传感器5字符串, 传感器6字符串, 传感器7字符串, 传感器8字符串, 传感器9字符串, 传感器10字符串 As String
        Public 开关量输入口1显示字符串, 开关量输入口2显示字符串, 开关量输入口3显示字符串, 开关量输入口4显示字符串, 开关量输入口5显示字符串, 开关量输入口6显示字符串, _
                    开关量输入口7显示字符串, 开关量输入口8显示字符串, 开关量输入口9显示字符串, 开关量输入口10显示字符串, 开关量输入口11显示字符串, 开关量输入口12显示字符串 As String
        Public 维护报警显示字符串, 维护1标签, 维护2标签, 维护3标签, 维护4标签, 维护5标签 As String
        '模块配置
        Public 扩展输入口1显示字符串, 扩展输入口2显示字符串, 扩展输入口3显示字符串, 扩展输入口4显示字符串, 扩展输入口5显示字符串, 扩展输入口6显示字符串, 扩展输入口7显示字符串, 扩展输入口8显示字符串, _
                            扩展输入口9显示字符串, 扩展输入口10显示字符串, 扩展输入口11显示字符串, 扩展输入口12显示字符串, 扩展输入口13显示字符串, 扩展输入口14显示字符串, 扩展输入口15显示字符串, 扩展输入口16显示字符串 As String
        Public AIN8传感器1字符串, AIN8传感器2字符串, AIN8传感器3字符串, AIN8传感器4字符串, AIN8传感器5字符串, AIN8传感器6字符串, AIN8传感器7字符串, AIN8传感器8字符串, AIN8传感器9字符串, AIN8传感器10字符串 As String
    End Structure
    Public Structure _Monitor_string
        '报警配置
        Public 传感器1字符串, 传感器2字符串, 传感器3字符串, 传感器4字符串, 传感器5字符串, 传感器6字符串, 传感器7字符串, 传感器8字符串, 传感器9字符串, 传感器10字符串 As String
        Public 开关量输入口1显示字符串, 开关量输入口2显示字符串, 开关量输入口3显示字符串, 开关量输入口4显示字符串, 开关量输入口5显示字符串, 开关量输入口6显示字符串, _
                    开关量输入口7显示字符串, 开关量输入口8显示字符串, 开关量输入口9显示字符串, 开关量输入口10显示字符串, 开关量输入口11显示字符串, 开关量输入口12显示字符串 As String
        Public 维护报警显示字符串, 维护1标签, 维护2标签, 维护3标签, 维护4标签, 维护5标签 As String
        '模块配置
        Public 扩展输入口1显示字符串, 扩展输入口2显示字符串, 扩展输入口3显示字符串, 扩展输入口4显示字符串, 扩展输入口5显示字符串, 扩展输入口6显示字符串, 扩展输入口7显示字符串, 扩展输入口8显示字符串, _
                            扩展输入口9显示字符串, 扩展输入口10显示字符串, 扩展输入口11显示字符串, 扩展输入口12显示字符串, 扩展输入口13显示字符串, 扩展输入口14显示字符串, 扩展输入口15显示字符串, 扩展输入口16显示字符串 As String
        Public AIN8传感器1字符串, AIN8传感器2字符串, AIN8传感器3字符串, AIN8传感器4字符串, AIN8传感器5字符串, AIN8传感器6字符串, AIN8传感器7字符串, AIN8传感器8字符串, AIN8传感器9字符串, AIN8传感器10字符串 As String
    End Structure


    Public Config_string As _Config_string
    Public Monitor_string As _Monitor_string
#End Region

    Public Const EventAddr As UInt32 = 10000
    Public Const EventCount As UInt16 = 398

    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
    End Structure

    Public EventRecord() As _EventRecord
    ''' <summary>
    ''' JZSJData receives the 61 words read by MainWork. In JZDataBuf, &amp;HFFFF marks a word that
    ''' is not written.
    ''' </summary>
    Public JZSJData() As UInt16
    Public JZDataBuf() As UInt16

    Public KeyName As String

    ''' <summary>
    ''' At 1, a remote key is sent as &amp;HFF00. When set to 0, the next key is sent as 0, and
    ''' MainWork then sets this back to 1.
    ''' </summary>
    Public RemoteControlFlag As Byte = 1

    ''' <summary>
    ''' When True, each monitoring pass also reads the module values of entry 13, and a failed read
    ''' restarts the connection.
    ''' </summary>
    Public ReadGOVModconfig As Boolean = False

    Public Click_OnLineUpdate As Boolean = False

    Public FirstConnect As Boolean
    Public CurrentMonitorModuleName As String

#End Region

End Module
