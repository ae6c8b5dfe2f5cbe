' Shared helpers for a Windows Forms tool that exchanges Modbus-style frames with a controller
' over USB HID (Define.ComStyle 0), Modbus TCP (2) or a serial port (any other value). OpenCom
' prepares the chosen link. ReadWriteData then builds each request, computes its CRC through
' Calc_CRC and ShiftR, waits on the Tmr_Rxd timer flag, and unpacks replies into Define.InData,
' reporting through APC.Common.Com_Hold and ComData_Err. The other routines load and save user
' settings and apply caption dictionaries to controls. They also format numbers, bits, versions
' and durations for display, and append trace lines to a size-limited log file through debugPrint.
Imports System.IO
Imports APC
Imports APC715N.APC715NFunction
Imports APC615.APC615Function
Imports APC1700.APC1700Function
Module Common

    ''' <summary>
    ''' The four common alarms are the first four entries of the alarm list.
    ''' </summary>
    Public Enum _AlarmType
        ''' <summary>
        ''' Members take the implicit values 0 to 3 in declaration order.
        ''' </summary>
        [Stop]
        Warning
        SharpStop
        SharpError
    End Enum

    ''' <summary>
    ''' Fetches the caption dictionary for NodeName once and passes it to RecForm for each top-level
    ''' control; RecForm descends into children itself, so nested controls are covered too.
    ''' </summary>
    Public Sub InitControlsName(ByVal NodeName As String, ByVal frm As Form)

        Dim DicF As Dictionary(Of String, String)
        DicF = ContrConfig.RXml.GetDictionary(NodeName)

        For Each c As Control In frm.Controls

            RecForm(c, DicF)

        Next

    End Sub

    ''' <summary>
    ''' Sets one control's caption from DicF, keyed by its name, then recurses into its children.
    ''' Under On Error Resume Next, a name missing from DicF makes the indexer raise an error that
    ''' is skipped, so that control keeps its text and processing continues. The type tests compare
    ''' exact runtime types, so a class derived from Panel or TextBox is not excluded.
    ''' </summary>
    Private Sub RecForm(ByRef c As Control, ByVal DicF As Dictionary(Of String, String))
        On Error Resume Next

        ' EditConfig_ controls receive their text through CName rather than Text.
        If c.GetType Is GetType(EditConfig_) Then

            CType(c, EditConfig_).CName = DicF(c.Name)

        ElseIf Not (c.GetType Is GetType(Panel)) _
            And Not (c.GetType Is GetType(TextBox)) _
            And Not (c.GetType Is GetType(ComboBox)) _
            And Not (c.GetType Is GetType(TrackBar)) _
            And Not (c.GetType Is GetType(NumericUpDown)) _
            And Not (c.GetType Is GetType(PictureBox)) Then

            ' The input and container types excluded above keep their Text. A GroupBox is
            ' relabelled only when it already has a caption, so an untitled frame stays blank.
            If c.GetType Is GetType(GroupBox) Then
                If CType(c, GroupBox).Text <> "" Then
                    c.Text = DicF(Trim(c.Name))
                End If

            Else
                c.Text = DicF(Trim(c.Name))
            End If

        End If

        ' Recursion stops at EditConfig_, so its inner controls are never renamed. Every other
        ' control, including the excluded Panel and input types, still has its children processed.
        If Not c.GetType Is GetType(EditConfig_) Then

            If c.HasChildren Then
                For Each c2 As Control In c.Controls

                    RecForm(c2, DicF)

                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' debugFlag gates the opening traces in ReadWriteData and, together with debugLogFile,
    ''' ordinary writes to the log file. debugException lets calls flagged as exceptions reach the
    ''' file even when debugFlag is off.
    ''' </summary>
    Public debugFlag As Boolean = True
    Public debugLogFile As Boolean = True
    Public debugException As Boolean = True

    ''' <summary>
    ''' Performs one exchange, or several for long function 3 reads, and stores the returned
    ''' registers in Define.InData, returning True only when the last reply was accepted. Addr is
    ''' the first frame byte (replaced on USB) and FunNum the function code. StartAddr is the first
    ''' register and DataLeng the register count, which for functions 5 and 6 travels in the
    ''' quantity field. ByteNum is the expected reply length in bytes; zero lets the code derive it
    ''' from FunNum.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean

        Dim StartNum As UInt16
        Dim DataNum As UInt16
        Dim W_Datas() As Byte

        Dim CurrentPosition As UInt16
        Dim CurrentLeng As UInt16
        Dim LoopNum As UInt16
        Dim DataIndex As UInt16
        Dim ReadSuccess As Boolean

        ' SentRetryNum is set only once per call, so its budget of three attempts (one send plus
        ' two resends) is shared by every chunk of a long read.
        Dim SentRetryNum As Byte
        Dim ReadRetryNum As Byte

        If debugFlag Then

            debugPrint("#############880 波特率" & APC.Common.COM.BaudRate)

            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff") & "ReadWriteData停止位" & APC.Common.COM.StopBits & " 功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng)

        End If

        StartNum = 0

        DataNum = 0

        SentRetryNum = 3

        ReadRetryNum = 3

        CurrentLeng = 0

        On Error GoTo Read_Data_End
        ' Com_Hold stays True during the exchange and is cleared at Read_Data_End.
        APC.Common.Com_Hold = True

        ' InData is sized for the full register count before the first chunk; later chunks write
        ' into it at increasing offsets and rely on this size.
        ReDim Define.InData(DataLeng - 1)

Send_Data:

        ' Send_Data runs once per chunk. On USB the address byte is replaced by YzCode, which
        ' cycles 1, 2, ... 255, 1 because 255 is reset to 0 before the increment; a resend from
        ' Send_Data2 reuses the same code. Chunks are at most 70 registers on USB and 120
        ' otherwise.
        If Define.ComStyle = 0 Then
            'USB端口的话
            LoopNum = 70

            If Define.YzCode = 255 Then

                Define.YzCode = 0

            End If

            Define.YzCode = Define.YzCode + 1

            Addr = Define.YzCode
        Else
            LoopNum = 120

        End If

        ' Only function 3 reads are split. For example, a serial read of 300 registers goes out as
        ' 120 at offset 0, 120 at offset 120 and 60 at offset 240, driven by the loop-back near
        ' the end.
        If DataLeng > LoopNum And FunNum = 3 Then

            CurrentLeng = LoopNum

        Else
            CurrentLeng = DataLeng

        End If

Send_Data2:

        ReadSuccess = False

        ' Abort before sending if an earlier open failed or the TCP client has dropped;
        ' ReadSuccess is False, so the call reports a communication error.
        If APC.Common.Com_Err Then

            GoTo Read_Data_End
        End If

        If APC.Common.TCPClient IsNot Nothing AndAlso Not APC.Common.TCPClient.Connected Then

            GoTo Read_Data_End
        End If

        ' When no ByteNum is given, a function 3 reply holds address, function, byte count, two
        ' bytes per register and a two-byte CRC; 120 registers give 245 bytes, 240 of them data.
        ' Functions 5 and 6 expect an 8-byte frame whose two-byte value starts at offset 4. InData
        ' is resized to two entries, and only the first is filled.
        If ByteNum = 0 Then

            If FunNum = 3 Then

                ByteNum = CurrentLeng * 2 + 5

                DataNum = ByteNum - 5

                ReadRetryNum = 3
            ElseIf FunNum = 5 Then

                ByteNum = 8

                DataNum = ByteNum - 6

                ReadRetryNum = 4
                ReDim Define.InData(DataNum - 1)

            ElseIf FunNum = 6 Then

                ByteNum = 8

                DataNum = ByteNum - 6

                ReadRetryNum = 4
                ReDim Define.InData(DataNum - 1)

            End If
        Else

            ' With a caller-supplied ByteNum, function 12 counts four framing bytes and its
            ' payload starts at offset 2. Any other function counts five framing bytes with the
            ' payload at offset 3, as for function 3.
            If FunNum = 12 Then

                DataNum = ByteNum - 4

                ReadRetryNum = 2

            Else
                DataNum = ByteNum - 5

                ReadRetryNum = 3

            End If
        End If

        '通讯

        ReDim W_Datas(7)

        ' Request frame: address, function, start register big-endian (offset by StartNum for
        ' later chunks), quantity big-endian, then the CRC low byte followed by the high byte.
        W_Datas(0) = Addr

        W_Datas(1) = FunNum

        W_Datas(2) = (StartAddr + StartNum) >> 8

        W_Datas(3) = (StartAddr + StartNum) And &HFFS

        W_Datas(4) = CurrentLeng >> 8

        W_Datas(5) = CurrentLeng And &HFFS

        ' The CRC is preset to FFFF before each frame because Calc_CRC accumulates into
        ' Define.CRCH and CRCL; without the preset the previous frame's remainder would carry
        ' over.
        Define.CRCH = &HFF

        Define.CRCL = &HFF

        Calc_CRC(W_Datas(0))
        Calc_CRC(W_Datas(1))
        Calc_CRC(W_Datas(2))
        Calc_CRC(W_Datas(3))
        Calc_CRC(W_Datas(4))
        Calc_CRC(W_Datas(5))

        W_Datas(6) = Define.CRCL
        W_Datas(7) = Define.CRCH

        Dim fl_CurrentLeng As UInt16 = CurrentLeng
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff") & "MAIN发送数据" & vbTab & ByteArray2HexString(W_Datas))

        '无错误情况下才发送数据
        If Define.ComStyle = 0 Then
            ' USB writes go through USB_HID.WriteReport, and a zero result ends the call as a
            ' failure. Nothing is sent here for TCP; the frame is handed to WriteAsyncData in the
            ' wait below.
            If USB_HID.WriteReport(W_Datas) = 0 Then
                'USB端口，用Hid方式
                GoTo Read_Data_End
            End If
        ElseIf Define.ComStyle = 2 Then
        Else
            ' Serial uses one-second timeouts. Both buffers are emptied first, so stale bytes from
            ' an earlier exchange cannot be taken as this reply.
            APC.Common.COM.WriteTimeout = 1000
            APC.Common.COM.ReadTimeout = 1000
            APC.Common.COM.DiscardOutBuffer()
            APC.Common.COM.DiscardInBuffer()
            APC.Common.COM.Write(W_Datas, 0, 8)
        End If

        ' For any other function code with no ByteNum given, no reply is awaited and the call
        ' returns False straight after sending.
        If ByteNum = 0 Then Return ReadSuccess

        ' The request frame is kept because W_Datas is now reused as the receive buffer, sized to
        ' the expected reply.
        Dim TCPTempBefDat() As Byte = W_Datas
        ReDim W_Datas(ByteNum - 1)

        ' Arms the reply timeout: after 2000 ms Tmr_Rxd_Tick sets Tmr_Rxd_Flag, and each wait loop
        ' below ends on data or on that flag. DoEvents keeps the UI responsive during the wait.
        Tmr_Rxd_Flag = False

        Tmr_Rxd.Interval = 2000

        Tmr_Rxd.Enabled = True

        If Define.ComStyle = 0 Then
            ' USB polls ReadReport three times, 20 ms apart, between each DoEvents; a timeout
            ' falls through to the reply checks.
            While Not Tmr_Rxd_Flag

                System.Threading.Thread.Sleep(20)
                If USB_HID.ReadReport(W_Datas) = True Then Exit While

                System.Threading.Thread.Sleep(20)
                If USB_HID.ReadReport(W_Datas) = True Then Exit While

                System.Threading.Thread.Sleep(20)
                If USB_HID.ReadReport(W_Datas) = True Then Exit While

                System.Windows.Forms.Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
        ElseIf Define.ComStyle = 2 Then
            ' For TCP, the request goes to WriteAsyncData and the loop waits for
            ' TCPClient.ReadSuccess, then takes TCPClient.ReadData as the reply. A timeout here
            ' uses up a retry directly, because no reply check follows for TCP.
            If APC.Common.TCPClient IsNot Nothing Then

                System.Threading.Thread.Sleep(20)
                APC.Common.TCPClient.WriteAsyncData(StartAddr + StartNum, CurrentLeng, FunNum, TCPTempBefDat)
                Tmr_Rxd.Interval = 5000
                While Not Tmr_Rxd_Flag
                    If APC.Common.TCPClient IsNot Nothing Then
                        If APC.Common.TCPClient.ReadSuccess Then
                            W_Datas = APC.Common.TCPClient.ReadData

                            Exit While
                        End If

                    End If
                    System.Windows.Forms.Application.DoEvents()
                End While

                If Tmr_Rxd_Flag Then
                    SentRetryNum = SentRetryNum - 1
                    If SentRetryNum > 0 Then
                        GoTo Send_Data2
                    Else
                        GoTo Read_Data_End
                    End If
                End If

            Else
                GoTo Read_Data_End

            End If
            Tmr_Rxd.Enabled = False

        Else

            ' Serial waits until exactly ByteNum bytes are buffered, reads them and discards
            ' anything else. If the timeout comes first, the code still goes on to the read and
            ' the checks below.
            While Not Tmr_Rxd_Flag
                If APC.Common.COM.BytesToRead = ByteNum Then

                    Exit While
                End If

                System.Windows.Forms.Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False

            APC.Common.COM.Read(W_Datas, 0, ByteNum)
            APC.Common.COM.DiscardInBuffer()

        End If

        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff") & "MAIN收到数据" & vbTab & ByteArray2HexString(W_Datas))

        ' Serial and USB replies are verified. For function 3, the byte-count field must equal
        ' twice the registers requested. Then the CRC over all but the last two bytes must match
        ' those bytes, low byte first. TCP replies skip both checks and are unpacked from offset
        ' 0.
        If Define.ComStyle <> 2 Then

            If FunNum = 3 And fl_CurrentLeng * 2 <> W_Datas(2) Then

                ReadSuccess = False
                GoTo LabelRedo

            End If

            Define.CRCH = &HFF
            Define.CRCL = &HFF

            For DataIndex = 0 To ByteNum - 3
                Calc_CRC(W_Datas(DataIndex))
                System.Windows.Forms.Application.DoEvents()
            Next DataIndex

            If W_Datas(ByteNum - 2) = Define.CRCL And W_Datas(ByteNum - 1) = Define.CRCH Then

                ' ReadRetryNum is also the offset of the payload in the reply: 3 for function 3
                ' (after address, function and byte count), 4 for functions 5 and 6. Each register is
                ' two bytes, high byte first. Chunks land at StartNum + DataIndex \ 2 in InData.
                For DataIndex = 0 To DataNum - 1 Step 2
                    Define.InData(CurrentPosition + DataIndex \ 2 + StartNum) = W_Datas(DataIndex + ReadRetryNum)
                    Define.InData(CurrentPosition + DataIndex \ 2 + StartNum) = (Define.InData(CurrentPosition + DataIndex \ 2 + StartNum) << 8) + W_Datas(DataIndex + ReadRetryNum + 1)

                Next DataIndex

                ReadSuccess = True
            End If
        Else
            For DataIndex = 0 To DataNum - 1 Step 2

                Define.InData(CurrentPosition + DataIndex \ 2 + StartNum) = W_Datas(DataIndex)
                Define.InData(CurrentPosition + DataIndex \ 2 + StartNum) = (Define.InData(CurrentPosition + DataIndex \ 2 + StartNum) << 8) + W_Datas(DataIndex + 1)

            Next DataIndex

            ReadSuccess = True
        End If

' A rejected reply resends the same chunk from Send_Data2 while attempts remain.
LabelRedo:

        If Not ReadSuccess Then

            SentRetryNum = SentRetryNum - 1

            If SentRetryNum > 0 Then

                GoTo Send_Data2

            End If
            GoTo Read_Data_End
        End If

        ' After a successful chunk of any function other than 1, 5 or 6, with registers still
        ' outstanding, StartNum advances by one chunk and DataLeng shrinks. ByteNum is cleared so
        ' the next reply length is recomputed from the new chunk size.
        If DataLeng > LoopNum And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then

            StartNum = StartNum + LoopNum

            DataLeng = DataLeng - LoopNum

            ByteNum = 0

            GoTo Send_Data

        End If

' Single exit point: ComData_Err mirrors the outcome and Com_Hold is released. Runtime errors
' anywhere above jump here through On Error GoTo.
Read_Data_End:

        If Not ReadSuccess Then

            APC.Common.ComData_Err = True

        Else

            APC.Common.ComData_Err = False

        End If

        APC.Common.Com_Hold = False

        ReadWriteData = ReadSuccess

    End Function

    ''' <summary>
    ''' Feeds one byte into the CRC-16 used by Modbus RTU, with the reflected polynomial A001 held
    ''' as A0 in the high byte and 01 in the low byte. The running value lives in Define.CRCH and
    ''' CRCL. Callers preset both to FF, then call this once per byte in frame order.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte)
        Dim Loopn As Integer

        Define.CRCL = Define.CRCL Xor Va
        For Loopn = 0 To 7

            If Define.CRCL And 1 Then
                ShiftR(Define.CRCH, Define.CRCL)
                Define.CRCH = Define.CRCH Xor &HA0
                Define.CRCL = Define.CRCL Xor 1
            Else
                ShiftR(Define.CRCH, Define.CRCL)
            End If

        Next Loopn

    End Sub

    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one bit, carrying bit 0 of VH into bit 7 of VL;
    ''' VH=01, VL=00 becomes VH=00, VL=80.
    ''' </summary>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)

        VL = VL \ 2

        If VH And 1 Then
            VL = VL Or &H80
        End If

        VH = VH \ 2

    End Sub

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread, so Tmr_Rxd_Flag is set off the
    ''' UI thread while the wait loops poll it.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer

    ''' <summary>
    ''' Disabling the timer on its first tick makes each armed wait a one-shot timeout.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed

        Tmr_Rxd_Flag = True

        Tmr_Rxd.Enabled = False

    End Sub

    ''' <summary>
    ''' Chooses the string table by controller model: APC715 and APC716 read
    ''' ParaSet.StrList.info_Text_C, and every other model goes through Info_615.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet.info_Text) As String

        If ContrConfig.Name = "APC715" Or ContrConfig.Name = "APC716" Then

            Info = ParaSet.StrList.info_Text_C(inftxt)

        Else
            Info = Info_615(inftxt)

        End If

    End Function
    ''' <summary>
    ''' Empty module-name or link settings fall back to APC715 and USB. A stored language of 255
    ''' means automatic: a UI culture whose name starts with zh selects 0, and any other culture
    ''' selects 1. SaveConfig writes back the resolved value, so the automatic choice is fixed after
    ''' the first save.
    ''' </summary>
    Public Sub ReadConfig()

        If My.Settings.模块名称 = "" Then

            SysSetting.ModName = "APC715"

        Else
            SysSetting.ModName = My.Settings.模块名称

        End If

        SysSetting.ModAddr = My.Settings.模块地址

        If My.Settings.通讯方式 = "" Then

            SysSetting.ComName = "USB"

        Else

            SysSetting.ComName = My.Settings.通讯方式

        End If

        SysSetting.EngineerPw = My.Settings.工程师密码

        SysSetting.UserPw = My.Settings.技术员密码

        SysSetting.UserLimit = My.Settings.技术员权限

        If My.Settings.语言 = 255 Then

            If Mid(System.Threading.Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then

                SysSetting.Language = 0
            Else

                SysSetting.Language = 1
            End If
        Else
            SysSetting.Language = My.Settings.语言

        End If

        SysSetting.StartUpdate = My.Settings.启动时检测更新

        SysSetting.StopBit = My.Settings.停止位

    End Sub

    ''' <summary>
    ''' Writes back each SysSetting field that ReadConfig loads, then persists them with Save.
    ''' </summary>
    Public Sub SaveConfig()
        My.Settings.模块名称 = SysSetting.ModName
        My.Settings.模块地址 = SysSetting.ModAddr
        My.Settings.通讯方式 = SysSetting.ComName
        My.Settings.工程师密码 = SysSetting.EngineerPw
        My.Settings.技术员密码 = SysSetting.UserPw
        My.Settings.技术员权限 = SysSetting.UserLimit
        My.Settings.语言 = SysSetting.Language

        My.Settings.启动时检测更新 = SysSetting.StartUpdate

        My.Settings.停止位 = SysSetting.StopBit

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Prepares the link selected by Define.ComStyle, closing the other link types first, and sets
    ''' Com_Err to match the result. For USB, nothing is opened here; only the serial port and TCP
    ''' client are released. Any exception shows its message and sets Com_Err.
    ''' </summary>
    Public Function OpenCom() As Boolean
        Try
            If Define.ComStyle = 0 Then

                If APC.Common.COM.IsOpen Then APC.Common.COM.Close()

                If APC.Common.TCPClient IsNot Nothing Then
                    If APC.Common.TCPClient.Connected Then
                        APC.Common.TCPClient.DisConnect()

                    End If

                    APC.Common.TCPClient = Nothing
                End If

            ElseIf Define.ComStyle = 2 Then

                ' An existing connected TCP client is reused, and one still connecting makes the
                ' call return False. Any other client is discarded, and a new ModbusTCP client is
                ' created and connected to the address in FrmMain.IpAddr1 on port 502.
                If APC.Common.COM.IsOpen Then APC.Common.COM.Close()

                If APC.Common.TCPClient IsNot Nothing Then
                    If APC.Common.TCPClient.Connected Then
                        APC.Common.Com_Err = False
                        Return True
                    ElseIf APC.Common.TCPClient.AsynConnecting Then
                        Return False
                    Else
                        APC.Common.TCPClient.DisConnect()
                        APC.Common.TCPClient = Nothing
                    End If
                End If
                Dim ipAddr As String = FrmMain.IpAddr1.IpAddress
                APC.Common.TCPClient = New ModbusTCP(ipAddr, 502)
                APC.Common.TCPClient.Connect()
            Else
                ' A serial port already open on SysSetting.ComName is reused; one open on a
                ' different port is closed and reopened. A closed port that failed before under
                ' the same name returns False at once, until ComName changes or Com_Err is
                ' cleared.
                If APC.Common.COM.IsOpen Then

                    If APC.Common.COM.PortName <> SysSetting.ComName Then
                        APC.Common.COM.Close()
                    Else
                        APC.Common.Com_Err = False
                        Return True
                    End If
                ElseIf APC.Common.Com_Err And APC.Common.COM.PortName = SysSetting.ComName Then
                    Return False
                End If

                If APC.Common.TCPClient IsNot Nothing Then
                    If APC.Common.TCPClient.Connected Then
                        APC.Common.TCPClient.DisConnect()
                    End If
                    APC.Common.TCPClient = Nothing
                End If

                APC.Common.COM.PortName = SysSetting.ComName

                APC.Common.COM.Open()

            End If

            APC.Common.Com_Err = False

            Return True

        Catch ex As Exception

            MsgBox(Err.Description, MsgBoxStyle.Exclamation)

            APC.Common.Com_Err = True

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Reads a raw 16-bit register as two's-complement signed: 65535 gives -1 and 32768 gives
    ''' -32768.
    ''' </summary>
    Public Function Cint16(ByVal Data As UInt16) As Int16

        If Data >= 32768 Then

            Cint16 = Data - 65536

        Else

            Cint16 = Data

        End If

    End Function

    ''' <summary>
    ''' Inverse of Cint16: -1 gives 65535, -32768 gives 32768, and non-negative values pass through
    ''' unchanged.
    ''' </summary>
    Public Function Cuint16(ByVal Data As Int16) As UInt16

        If Data < 0 Then

            Cuint16 = 65536 + Data

        Else

            Cuint16 = Data

        End If

    End Function

    ''' <summary>
    ''' Widens the drop-down list to fit its longest item text, adding the scroll bar width when
    ''' there are more items than MaxDropDownItems; it never narrows below the current width. Items
    ''' are enumerated as String, so a non-string item raises a cast error, and the Catch still
    ''' applies the widest width found so far.
    ''' </summary>
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        Dim maxWidth As Int16 = Com.DropDownWidth
        Dim temp As Int16 = 0
        Dim drawFont As Font = Com.Font
        Dim drawGraphics As Graphics = Com.CreateGraphics()
        Dim scroll As Integer = IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)
        Try
            For Each item As String In Com.Items
                If item Is Nothing = False Then
                    Dim itemWidth As SizeF = drawGraphics.MeasureString(item.ToString().Trim(), drawFont)
                    temp = itemWidth.Width + scroll
                    If maxWidth < temp Then
                        maxWidth = temp
                    End If
                End If
            Next
            Com.DropDownWidth = maxWidth
        Catch
            Com.DropDownWidth = maxWidth
        End Try
    End Sub

    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 18)

        '### 函数名称: ChkTxtMaxByte
        '### 入口参数: (sender As Object, Optional MaxByte As Integer = 18)
        '###           MaxByte%   切断的字符串长度
        '### 函数功能: 限制Textbox最大的字符串长度

        Dim SelStart As Integer
        Dim tmpB As Integer
        Dim begin, lent, tmpc As Integer

        ' Length is counted in bytes of the system default encoding. Prefixes are tried from
        ' MaxByte/2 characters upward, which assumes no character takes more than two bytes. A
        ' prefix of exactly MaxByte bytes is kept; one that overshoots loses its last character.
        ' For example, with MaxByte 18, one ASCII letter plus nine two-byte characters makes 19
        ' bytes, so 9 characters (17 bytes) remain. The caret returns to its old position.
        If System.Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then

            SelStart = sender.SelectionStart

            begin = Int(MaxByte / 2)
            lent = MaxByte

            For tmpc = begin To lent

                tmpB = System.Text.Encoding.Default.GetBytes(Left(sender.Text, tmpc)).Length
                If tmpB = MaxByte Then
                    sender.Text = Left(sender.Text, tmpc)
                    sender.SelectionStart = SelStart
                    Exit Sub
                ElseIf tmpB > MaxByte Then
                    sender.Text = Left(sender.Text, tmpc - 1)
                    sender.SelectionStart = SelStart
                    Exit Sub
                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' True when bit d1 of D is set. Only the low four bits of d1 count, so d1 = 18 tests bit 2; D
    ''' = 20 (binary 10100) with d1 = 2 gives True.
    ''' </summary>
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        BitDataN = IIf((D >> (d1 And &HF) And 1) = 1, True, False)
    End Function

    ''' <summary>
    ''' Shows the first switch image when the bit is set and the second when it is clear.
    ''' </summary>
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' A set bit shows Yellow_Ulight when Yellow is True and LED亮 otherwise; a clear bit always
    ''' shows Green_Ulight.
    ''' </summary>
    Public Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16, Optional ByVal Yellow As Boolean = False)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = IIf(Yellow, My.Resources.Yellow_Ulight, My.Resources.LED亮)
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Resets each Config_string label field to an empty string, in groups of ten, twelve, five,
    ''' sixteen and ten fields.
    ''' </summary>
    Public Sub Clear_Config_String()

        Config_string.传感器1字符串 = ""
        Config_string.传感器2字符串 = ""
        Config_string.传感器3字符串 = ""
        Config_string.传感器4字符串 = ""
        Config_string.传感器5字符串 = ""
        Config_string.传感器6字符串 = ""
        Config_string.传感器7字符串 = ""
        Config_string.传感器8字符串 = ""
        Config_string.传感器9字符串 = ""
        Config_string.传感器10字符串 = ""

        Config_string.开关量输入口1显示字符串 = ""
        Config_string.开关量输入口2显示字符串 = ""
        Config_string.开关量输入口3显示字符串 = ""
        Config_string.开关量输入口4显示字符串 = ""
        Config_string.开关量输入口5显示字符串 = ""
        Config_string.开关量输入口6显示字符串 = ""
        Config_string.开关量输入口7显示字符串 = ""
        Config_string.开关量输入口8显示字符串 = ""
        Config_string.开关量输入口9显示字符串 = ""
        Config_string.开关量输入口10显示字符串 = ""
        Config_string.开关量输入口11显示字符串 = ""
        Config_string.开关量输入口12显示字符串 = ""

        Config_string.维护1标签 = ""
        Config_string.维护2标签 = ""
        Config_string.维护3标签 = ""
        Config_string.维护4标签 = ""
        Config_string.维护5标签 = ""

        Config_string.扩展输入口1显示字符串 = ""
        Config_string.扩展输入口2显示字符串 = ""
        Config_string.扩展输入口3显示字符串 = ""
        Config_string.扩展输入口4显示字符串 = ""
        Config_string.扩展输入口5显示字符串 = ""
        Config_string.扩展输入口6显示字符串 = ""
        Config_string.扩展输入口7显示字符串 = ""
        Config_string.扩展输入口8显示字符串 = ""
        Config_string.扩展输入口9显示字符串 = ""
        Config_string.扩展输入口10显示字符串 = ""
        Config_string.扩展输入口11显示字符串 = ""
        Config_string.扩展输入口12显示字符串 = ""
        Config_string.扩展输入口13显示字符串 = ""
        Config_string.扩展输入口14显示字符串 = ""
        Config_string.扩展输入口15显示字符串 = ""
        Config_string.扩展输入口16显示字符串 = ""


        Config_string.AIN8传感器1字符串 = ""
        Config_string.AIN8传感器2字符串 = ""
        Config_string.AIN8传感器3字符串 = ""
        Config_string.AIN8传感器4字符串 = ""
        Config_string.AIN8传感器5字符串 = ""
        Config_string.AIN8传感器6字符串 = ""
        Config_string.AIN8传感器7字符串 = ""
        Config_string.AIN8传感器8字符串 = ""
        Config_string.AIN8传感器9字符串 = ""
        Config_string.AIN8传感器10字符串 = ""

    End Sub

    Public Function ChkVersionType(ByVal Ver1 As String, ByVal Ver2 As String) As Byte
        '0: Delete
        '1: Open previous version
        '2: Illegal Save
        '3: Over write

        Dim VerAraS1() As String
        Dim VerAraS2() As String
        ' Declare the regular expression pattern to be used
        Dim strPattern As String = "^(\d\.){3}\d$"

        ' Create a Regex object
        Dim objRegEx As New System.Text.RegularExpressions.Regex(strPattern)

        Ver1 = Trim(Ver1.Replace("V", ""))
        Ver1 = Trim(Ver1.Replace("v", ""))
        Ver2 = Trim(Ver2.Replace("V", ""))
        Ver2 = Trim(Ver2.Replace("v", ""))

        If objRegEx.Match(Ver1).Success = False Then
            Return 2
        End If
        If objRegEx.Match(Ver2).Success = False Then
            Return 3
        End If

        ' Once the pattern has matched, both arrays have exactly four parts, so indexing VerAraS2
        ' by i stays in range.
        VerAraS1 = Ver1.Split(".")
        VerAraS2 = Ver2.Split(".")

        Dim i As Byte

        For i = 0 To VerAraS1.Length - 1
            If Val(VerAraS1(i)) < Val(VerAraS2(i)) Then
                Exit For
            ElseIf Val(VerAraS1(i)) > Val(VerAraS2(i)) Then
                Return 1
            End If
        Next

        If i <= VerAraS1.Length - 1 Then
            Return 0
        Else
            Return 1
        End If

    End Function

    ''' <summary>
    ''' Formats Sec multiplied by multiple as days, hours, minutes and seconds, leaving out zero
    ''' parts. 3725 gives "1h 2min 5s", 60 gives "1min " and 90061 gives "1d 1h 1min 1s " with a
    ''' trailing space.
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim s As Decimal
        Dim h As Int16
        Dim m As Int16
        Dim ss As Int16
        Dim str_h As String
        Dim str_m As String
        Dim str_s As String

        ' s is Decimal, so a fractional multiple keeps its fraction in the seconds part. Hours and
        ' minutes are truncated with Int before integer division, and in the day form the seconds
        ' go through CShort.
        s = multiple * Sec

        If s < 60 Then
            DisTime = s & "s"
        ElseIf s < 3600 Then

            If (s Mod 60) = 0 Then
                DisTime = (CLng(Int(s)) \ 60) & "min "

            Else
                DisTime = (CLng(Int(s)) \ 60) & "min " & (s Mod 60) & "s"

            End If
        ElseIf s < 86400 Then

            If ((CLng(Int(s Mod 3600))) \ 60) = 0 Then
                If (s Mod 3600 Mod 60) = 0 Then
                    DisTime = ((CLng(Int(s))) \ 3600) & "h "

                Else
                    DisTime = ((CLng(Int(s))) \ 3600) & "h " & (s Mod 3600) Mod 60 & "s"

                End If
            ElseIf (s Mod 3600 Mod 60) = 0 Then
                DisTime = ((CLng(Int(s))) \ 3600) & "h " & ((CLng(Int(s Mod 3600))) \ 60) & "min "

            Else
                DisTime = ((CLng(Int(s))) \ 3600) & "h " & (CLng(Int(s Mod 3600))) \ 60 & "min " & (s Mod 3600) Mod 60 & "s"

            End If
        Else

            h = (CLng(Int(s Mod 86400))) \ 3600
            m = (CLng(Int(s Mod 86400 Mod 3600))) \ 60

            ss = CShort(s Mod 86400 Mod 3600 Mod 60)

            str_h = IIf(h = 0, "", h & "h ")
            str_m = IIf(m = 0, "", m & "min ")
            str_s = IIf(ss = 0, "", ss & "s ")

            DisTime = ((CLng(Int(s))) \ 86400) & "d " & str_h & str_m & str_s

        End If

    End Function

    ''' <summary>
    ''' Relabels the tree node at Nodes(0).Nodes(3).Nodes(4). For value 1 it shows a fixed caption
    ''' chosen by SysSetting.Language: 0 and 2 each have their own text, and any other language gets
    ''' English. Any other value restores the configName stored in the node's NodeTagInfo tag.
    ''' </summary>
    Public Sub SetFlexibleSensor2(ByVal value As Byte)

        If value = 1 Then
            If SysSetting.Language = 0 Then
                FrmMain.TreeView1.Nodes(0).Nodes(3).Nodes(4).Text = "可编程传感器2(进水压力)"
            ElseIf SysSetting.Language = 2 Then
                FrmMain.TreeView1.Nodes(0).Nodes(3).Nodes(4).Text = "可編程傳感器2(進水壓力)"
            Else
                FrmMain.TreeView1.Nodes(0).Nodes(3).Nodes(4).Text = "Flexible Sensor 2(Inlet Pressure)"
            End If
        Else
            FrmMain.TreeView1.Nodes(0).Nodes(3).Nodes(4).Text = CType(FrmMain.TreeView1.Nodes(0).Nodes(3).Nodes(4).Tag, NodeTagInfo).configName
        End If
    End Sub

    ''' <summary>
    ''' Scratch table of the current selection values of all input ports, refilled on each
    ''' SetInputValue call.
    ''' </summary>
    Private InputSelectValue() As UInt16 = New UInt16(24) {}
    ''' <summary>
    ''' Refuses a selection already used by any port. Slots 0 to 8 come from RWConfigList(10), every
    ''' 15th entry from 0; slots 9 to 24 come from RWConfigList(16), every 15th entry from 2. A
    ''' match shows a warning with the 1-based port number, so slot 11 is reported as expansion
    ''' input 3. A selectIndex of 0 is accepted without checking.
    ''' </summary>
    Public Function SetInputValue(ByVal selectIndex As UInt16) As Boolean

        InputSelectValue(0) = Define.ContrConfig.RWConfigList(10).ConfigList(0).IndataValue
        InputSelectValue(1) = Define.ContrConfig.RWConfigList(10).ConfigList(15).IndataValue
        InputSelectValue(2) = Define.ContrConfig.RWConfigList(10).ConfigList(30).IndataValue
        InputSelectValue(3) = Define.ContrConfig.RWConfigList(10).ConfigList(45).IndataValue
        InputSelectValue(4) = Define.ContrConfig.RWConfigList(10).ConfigList(60).IndataValue
        InputSelectValue(5) = Define.ContrConfig.RWConfigList(10).ConfigList(75).IndataValue
        InputSelectValue(6) = Define.ContrConfig.RWConfigList(10).ConfigList(90).IndataValue
        InputSelectValue(7) = Define.ContrConfig.RWConfigList(10).ConfigList(105).IndataValue
        InputSelectValue(8) = Define.ContrConfig.RWConfigList(10).ConfigList(120).IndataValue

        InputSelectValue(9) = Define.ContrConfig.RWConfigList(16).ConfigList(2).IndataValue
        InputSelectValue(10) = Define.ContrConfig.RWConfigList(16).ConfigList(17).IndataValue
        InputSelectValue(11) = Define.ContrConfig.RWConfigList(16).ConfigList(32).IndataValue
        InputSelectValue(12) = Define.ContrConfig.RWConfigList(16).ConfigList(47).IndataValue
        InputSelectValue(13) = Define.ContrConfig.RWConfigList(16).ConfigList(62).IndataValue
        InputSelectValue(14) = Define.ContrConfig.RWConfigList(16).ConfigList(77).IndataValue
        InputSelectValue(15) = Define.ContrConfig.RWConfigList(16).ConfigList(92).IndataValue
        InputSelectValue(16) = Define.ContrConfig.RWConfigList(16).ConfigList(107).IndataValue
        InputSelectValue(17) = Define.ContrConfig.RWConfigList(16).ConfigList(122).IndataValue
        InputSelectValue(18) = Define.ContrConfig.RWConfigList(16).ConfigList(137).IndataValue
        InputSelectValue(19) = Define.ContrConfig.RWConfigList(16).ConfigList(152).IndataValue
        InputSelectValue(20) = Define.ContrConfig.RWConfigList(16).ConfigList(167).IndataValue
        InputSelectValue(21) = Define.ContrConfig.RWConfigList(16).ConfigList(182).IndataValue
        InputSelectValue(22) = Define.ContrConfig.RWConfigList(16).ConfigList(197).IndataValue
        InputSelectValue(23) = Define.ContrConfig.RWConfigList(16).ConfigList(212).IndataValue
        InputSelectValue(24) = Define.ContrConfig.RWConfigList(16).ConfigList(227).IndataValue
        If selectIndex > 0 Then
            For index As Integer = 0 To 8
                If selectIndex = InputSelectValue(index) Then
                    MsgBox(Info(ParaSet.info_Text.同样的设置已经存在输入口) & " " & index + 1, MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.警告))
                    Return False
                End If
            Next

            For index As Integer = 9 To 24
                If selectIndex = InputSelectValue(index) Then
                    MsgBox(Info(ParaSet.info_Text.同样的设置已经存在扩展输入口) & " " & index - 9 + 1, MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.警告))
                    Return False
                End If
            Next
            Return True
        End If
        Return True
    End Function

    ''' <summary>
    ''' Always writes msg to the debug output. The file AllUsersApplicationData\Log.txt is appended
    ''' only if it already exists; once past 512 KB, it is first copied to a name with a timestamp
    ''' appended and then emptied. Exception calls reach the file when debugException is on; other
    ''' calls need both debugFlag and debugLogFile. File errors are swallowed.
    ''' </summary>
    Public Sub debugPrint(ByVal msg As String, Optional ByVal exceptionFlag As Boolean = False)
        Debug.Print(msg)
        Dim debugDir As String = ""
        Dim debugPath As String = ""

        If exceptionFlag Or debugLogFile Then
            debugPath = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\Log.txt"
        End If
        If exceptionFlag And debugException Then
            Debug.Print(msg)
            Try
                If debugDir <> "" Then
                    If FileLen(debugDir) > 512 * 1024 Then
                        FileCopy(debugDir, debugDir & Format(Now, "yyyyMMddHHmmss") & ".txt")
                        File.Create(debugDir).Dispose()
                    End If
                    File.AppendAllText(debugDir, msg & vbCrLf)
                End If

                If File.Exists(debugPath) Then
                    If FileLen(debugPath) > 512 * 1024 Then

                        FileCopy(debugPath, debugPath & Format(Now, "yyyyMMddHHmmss") & ".txt")
                        File.Create(debugPath).Dispose()
                    End If
                    File.AppendAllText(debugPath, msg & vbCrLf)
                End If

            Catch ex As Exception

            End Try
        Else
            If Not debugFlag Then
                Exit Sub
            End If
            If Not debugLogFile Then
                Exit Sub
            End If
            Try
                If File.Exists(debugPath) Then
                    If FileLen(debugPath) > 512 * 1024 Then
                        FileCopy(debugPath, debugPath & Format(Now, "yyyyMMddHHmmss") & ".txt")
                        File.Create(debugPath).Dispose()
                    End If
                    File.AppendAllText(debugPath, msg & vbCrLf)
                End If

            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Renders each byte as two uppercase hex digits preceded by a space, so {1, 171} gives " 01
    ''' AB"; Nothing or an empty array gives an empty string.
    ''' </summary>
    Public Function ByteArray2HexString(ByVal data() As Byte) As String

        Dim StrTemp1 As String = ""
        Dim StrTemp2 As String = ""
        Dim i As Byte
        If Not data Is Nothing AndAlso data.Length > 0 Then
            For Each i In data
                StrTemp2 = Hex(i)
                If StrTemp2.Length = 1 Then StrTemp2 = "0" & StrTemp2
                StrTemp1 = StrTemp1 & " " & StrTemp2
            Next
        End If
        Return StrTemp1
    End Function
End Module
