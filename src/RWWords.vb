Option Compare Text

Module RWWords


    '
    ' 获取配置文字
    '
    Public Sub Get_Config_string()

        ' Each label takes ten registers starting at the given index, because string_Conversion_B
        ' always reads ten. These start indices must match those used in
        ' Set_Config_string_Position, or text is read from the wrong label. The sensor starts are
        ' spaced unevenly (51, 43, 47, then 43 apart), so check them before replacing them with a
        ' computed stride.
        Config_string.传感器1字符串 = string_Conversion_B(ContrConfig.RWConfigList(9), 33)
        Config_string.传感器2字符串 = string_Conversion_B(ContrConfig.RWConfigList(9), 84)
        Config_string.传感器3字符串 = string_Conversion_B(ContrConfig.RWConfigList(9), 127)
        Config_string.传感器4字符串 = string_Conversion_B(ContrConfig.RWConfigList(9), 174)
        Config_string.传感器5字符串 = string_Conversion_B(ContrConfig.RWConfigList(9), 217)
        Config_string.传感器6字符串 = string_Conversion_B(ContrConfig.RWConfigList(9), 260)
        Config_string.传感器7字符串 = string_Conversion_B(ContrConfig.RWConfigList(9), 303)
        Config_string.传感器8字符串 = string_Conversion_B(ContrConfig.RWConfigList(9), 346)
        Config_string.传感器9字符串 = string_Conversion_B(ContrConfig.RWConfigList(9), 389)
        Config_string.传感器10字符串 = string_Conversion_B(ContrConfig.RWConfigList(9), 432)

        ' Switch-input labels start at 5 in list 10 and are 15 registers apart.
        Config_string.开关量输入口1显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 5)
        Config_string.开关量输入口2显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 20)
        Config_string.开关量输入口3显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 35)
        Config_string.开关量输入口4显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 50)
        Config_string.开关量输入口5显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 65)
        Config_string.开关量输入口6显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 80)
        Config_string.开关量输入口7显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 95)
        Config_string.开关量输入口8显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 110)
        Config_string.开关量输入口9显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 125)
        Config_string.开关量输入口10显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 140)
        Config_string.开关量输入口11显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 155)
        Config_string.开关量输入口12显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(10), 170)

        ' Maintenance labels start at 10 in list 15 and are 20 registers apart.
        Config_string.维护1标签 = string_Conversion_B(ContrConfig.RWConfigList(15), 10)
        Config_string.维护2标签 = string_Conversion_B(ContrConfig.RWConfigList(15), 30)
        Config_string.维护3标签 = string_Conversion_B(ContrConfig.RWConfigList(15), 50)
        Config_string.维护4标签 = string_Conversion_B(ContrConfig.RWConfigList(15), 70)
        Config_string.维护5标签 = string_Conversion_B(ContrConfig.RWConfigList(15), 90)

        ' Expansion-input labels start at 7 in list 16 and are 15 registers apart.
        Config_string.扩展输入口1显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 7)
        Config_string.扩展输入口2显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 22)
        Config_string.扩展输入口3显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 37)
        Config_string.扩展输入口4显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 52)
        Config_string.扩展输入口5显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 67)
        Config_string.扩展输入口6显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 82)
        Config_string.扩展输入口7显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 97)
        Config_string.扩展输入口8显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 112)
        Config_string.扩展输入口9显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 127)
        Config_string.扩展输入口10显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 142)
        Config_string.扩展输入口11显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 157)
        Config_string.扩展输入口12显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 172)
        Config_string.扩展输入口13显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 187)
        Config_string.扩展输入口14显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 202)
        Config_string.扩展输入口15显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 217)
        Config_string.扩展输入口16显示字符串 = string_Conversion_B(ContrConfig.RWConfigList(16), 232)

        ' AIN8 sensor labels start at 35 in list 18 and are 43 registers apart.
        Config_string.AIN8传感器1字符串 = string_Conversion_B(ContrConfig.RWConfigList(18), 35)
        Config_string.AIN8传感器2字符串 = string_Conversion_B(ContrConfig.RWConfigList(18), 78)
        Config_string.AIN8传感器3字符串 = string_Conversion_B(ContrConfig.RWConfigList(18), 121)
        Config_string.AIN8传感器4字符串 = string_Conversion_B(ContrConfig.RWConfigList(18), 164)
        Config_string.AIN8传感器5字符串 = string_Conversion_B(ContrConfig.RWConfigList(18), 207)
        Config_string.AIN8传感器6字符串 = string_Conversion_B(ContrConfig.RWConfigList(18), 250)
        Config_string.AIN8传感器7字符串 = string_Conversion_B(ContrConfig.RWConfigList(18), 293)
        Config_string.AIN8传感器8字符串 = string_Conversion_B(ContrConfig.RWConfigList(18), 336)
        Config_string.AIN8传感器9字符串 = string_Conversion_B(ContrConfig.RWConfigList(18), 379)
        Config_string.AIN8传感器10字符串 = string_Conversion_B(ContrConfig.RWConfigList(18), 422)

    End Sub
    '
    '获取监控窗体文字
    '
    Public Sub Get_Monitor_string()


        ' Uses the same lists and start indices as Get_Config_string, but reads ContrMonitor into
        ' Monitor_string. Set_Config_string_Position re-encodes only the Config copy.
        Monitor_string.传感器1字符串 = string_Conversion_B(ContrMonitor.RWConfigList(9), 33)
        Monitor_string.传感器2字符串 = string_Conversion_B(ContrMonitor.RWConfigList(9), 84)
        Monitor_string.传感器3字符串 = string_Conversion_B(ContrMonitor.RWConfigList(9), 127)
        Monitor_string.传感器4字符串 = string_Conversion_B(ContrMonitor.RWConfigList(9), 174)
        Monitor_string.传感器5字符串 = string_Conversion_B(ContrMonitor.RWConfigList(9), 217)
        Monitor_string.传感器6字符串 = string_Conversion_B(ContrMonitor.RWConfigList(9), 260)
        Monitor_string.传感器7字符串 = string_Conversion_B(ContrMonitor.RWConfigList(9), 303)
        Monitor_string.传感器8字符串 = string_Conversion_B(ContrMonitor.RWConfigList(9), 346)
        Monitor_string.传感器9字符串 = string_Conversion_B(ContrMonitor.RWConfigList(9), 389)
        Monitor_string.传感器10字符串 = string_Conversion_B(ContrMonitor.RWConfigList(9), 432)

        Monitor_string.开关量输入口1显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 5)
        Monitor_string.开关量输入口2显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 20)
        Monitor_string.开关量输入口3显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 35)
        Monitor_string.开关量输入口4显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 50)
        Monitor_string.开关量输入口5显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 65)
        Monitor_string.开关量输入口6显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 80)
        Monitor_string.开关量输入口7显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 95)
        Monitor_string.开关量输入口8显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 110)
        Monitor_string.开关量输入口9显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 125)
        Monitor_string.开关量输入口10显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 140)
        Monitor_string.开关量输入口11显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 155)
        Monitor_string.开关量输入口12显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(10), 170)

        Monitor_string.维护1标签 = string_Conversion_B(ContrMonitor.RWConfigList(15), 10)
        Monitor_string.维护2标签 = string_Conversion_B(ContrMonitor.RWConfigList(15), 30)
        Monitor_string.维护3标签 = string_Conversion_B(ContrMonitor.RWConfigList(15), 50)
        Monitor_string.维护4标签 = string_Conversion_B(ContrMonitor.RWConfigList(15), 70)
        Monitor_string.维护5标签 = string_Conversion_B(ContrMonitor.RWConfigList(15), 90)

        Monitor_string.扩展输入口1显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 7)
        Monitor_string.扩展输入口2显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 22)
        Monitor_string.扩展输入口3显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 37)
        Monitor_string.扩展输入口4显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 52)
        Monitor_string.扩展输入口5显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 67)
        Monitor_string.扩展输入口6显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 82)
        Monitor_string.扩展输入口7显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 97)
        Monitor_string.扩展输入口8显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 112)
        Monitor_string.扩展输入口9显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 127)
        Monitor_string.扩展输入口10显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 142)
        Monitor_string.扩展输入口11显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 157)
        Monitor_string.扩展输入口12显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 172)
        Monitor_string.扩展输入口13显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 187)
        Monitor_string.扩展输入口14显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 202)
        Monitor_string.扩展输入口15显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 217)
        Monitor_string.扩展输入口16显示字符串 = string_Conversion_B(ContrMonitor.RWConfigList(16), 232)

        ' The AIN8 offsets (35 + 43·k) match those used for the Config copy.
        Monitor_string.AIN8传感器1字符串 = string_Conversion_B(ContrMonitor.RWConfigList(18), 35)
        Monitor_string.AIN8传感器2字符串 = string_Conversion_B(ContrMonitor.RWConfigList(18), 78)
        Monitor_string.AIN8传感器3字符串 = string_Conversion_B(ContrMonitor.RWConfigList(18), 121)
        Monitor_string.AIN8传感器4字符串 = string_Conversion_B(ContrMonitor.RWConfigList(18), 164)
        Monitor_string.AIN8传感器5字符串 = string_Conversion_B(ContrMonitor.RWConfigList(18), 207)
        Monitor_string.AIN8传感器6字符串 = string_Conversion_B(ContrMonitor.RWConfigList(18), 250)
        Monitor_string.AIN8传感器7字符串 = string_Conversion_B(ContrMonitor.RWConfigList(18), 293)
        Monitor_string.AIN8传感器8字符串 = string_Conversion_B(ContrMonitor.RWConfigList(18), 336)
        Monitor_string.AIN8传感器9字符串 = string_Conversion_B(ContrMonitor.RWConfigList(18), 379)
        Monitor_string.AIN8传感器10字符串 = string_Conversion_B(ContrMonitor.RWConfigList(18), 422)
    End Sub

    ''' <summary>
    ''' Decodes ten registers starting at N into text. DataTemp2 carries a lead byte of 250 or more
    ''' across a register boundary. VB starts it at 0, so the first register never pairs with a byte
    ''' from an earlier call.
    ''' </summary>
    Public Function string_Conversion_B(ByVal RWcon As RWConfig, ByVal N As Short) As String
        Dim II As Byte
        Dim DataTemp As UInt16
        Dim DataTemp2 As UInt16
        Dim sngTemp As UInt16
        Dim Tempstr As String

        Tempstr = ""
        '下面是转换为解析后的字符
        II = 0
        Do While II < 10 '与窗体输入框对应，（*10） 
            ' ModValue is read here, while string_Conversion_A writes IndataValue, so decoding
            ' shows whatever was last loaded into ModValue.
            sngTemp = RWcon.ConfigList(N + II).ModValue
            ' Swaps the two bytes so that the register's low byte, which holds the earlier
            ' character, becomes the high half. For example, ModValue &H4241 becomes &H4142, which
            ' gives "A" and then "B".
            DataTemp = (sngTemp And 255) * 256 + (sngTemp >> 8)
            ' A non-zero DataTemp2 means the previous register ended with a lead byte, and this
            ' register's first byte is that character's trail byte.
            If DataTemp2 = 0 Then
                ' 64000 is 250·256, so this test means the first byte is 250 or more and both
                ' bytes of this register form one two-byte character.
                If DataTemp >= 64000 Then  '加上（*2）

                    ' Index = (lead − 250)·256 + trail. For example, bytes 251 and 44 give 256 +
                    ' 44 = 300.
                    sngTemp = (DataTemp >> 8) - 250
                    sngTemp = sngTemp * 256 + (DataTemp And 255)
                    ' An index past all three tables gives two spaces. Trim later removes them
                    ' only when they fall at either end of the label.
                    If sngTemp >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) + Len(ZK.LabelStrWord) Then
                        Tempstr = Tempstr & "  "
                    ElseIf sngTemp >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                        sngTemp = sngTemp - Len(ZK.StrWord) - Len(ZK.OtherStrWord)
                        Tempstr = Tempstr & Mid(ZK.LabelStrWord, sngTemp + 1, 1)
                    ElseIf sngTemp >= Len(ZK.StrWord) Then
                        sngTemp = sngTemp - Len(ZK.StrWord) '补丁。要文字中不能有中文空格符
                        Tempstr = Tempstr & Mid(ZK.OtherStrWord, sngTemp + 1, 1)
                    Else
                        Tempstr = Tempstr & Mid(ZK.StrWord, sngTemp + 1, 1)
                    End If
                Else
                    ' The first byte is below 250, so it is a single-byte character and is
                    ' appended directly.
                    Tempstr = Tempstr & Chr(DataTemp >> 8)
                    ' A second byte of 250 or more is a lead byte whose trail is in the next
                    ' register, so it is held instead of printed.
                    If (DataTemp And 255) >= 250 Then
                        DataTemp2 = DataTemp And 255
                    Else
                        Tempstr = Tempstr & Chr(DataTemp And 255)
                        DataTemp2 = 0
                    End If
                End If
            Else
                ' Joins the pending lead with this register's first byte. For example, a pending
                ' 250 and a byte of 5 give index 5, the sixth character of StrWord.
                sngTemp = (DataTemp2 - 250) * 256 + (DataTemp >> 8)
                If sngTemp >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then '加上（*2）
                    sngTemp = sngTemp - Len(ZK.StrWord) - Len(ZK.OtherStrWord)
                    Tempstr = Tempstr & Mid(ZK.LabelStrWord, sngTemp + 1, 1)
                Else
                    If sngTemp >= Len(ZK.StrWord) Then
                        sngTemp = sngTemp - Len(ZK.StrWord)

                        Tempstr = Tempstr & Mid(ZK.OtherStrWord, sngTemp + 1, 1)
                    Else
                        Tempstr = Tempstr & Mid(ZK.StrWord, sngTemp + 1, 1)
                    End If
                End If

                ' The register's second byte is handled the same way as in the unpaired case: it
                ' is either held as a lead byte or appended and the pending byte cleared.
                If (DataTemp And 255) >= 250 Then
                    DataTemp2 = DataTemp And 255
                Else
                    Tempstr = Tempstr & Chr(DataTemp And 255)
                    DataTemp2 = 0
                End If
            End If
            II = II + 1
        Loop
        ' Trim strips the &H20 padding that string_Conversion_A puts after short labels. Any
        ' leading or trailing spaces typed by the user are lost as well.
        string_Conversion_B = Trim(Tempstr)
    End Function
    '
    ' 配置参数设置完成，将配置文字写入配置数组
    '
    Public Sub Set_Config_string_Position()

        ' ByteNum is emptied so that, by the end of this routine, it holds only the characters
        ' these WriteZiKu calls add to LabelStrWord. The check at the end relies on that.
        ZK.ByteNum = ""
        ' For each label, WriteZiKu runs first in label mode so that any unknown character above
        ' the ASCII range is added to LabelStrWord. string_Conversion_A then finds the character
        ' when it encodes the label.
        Call WriteZiKu(Config_string.传感器1字符串, True)
        Call string_Conversion_A(Config_string.传感器1字符串, ContrConfig.RWConfigList(9), 33)

        Call WriteZiKu(Config_string.传感器2字符串, True)
        Call string_Conversion_A(Config_string.传感器2字符串, ContrConfig.RWConfigList(9), 84)

        Call WriteZiKu(Config_string.传感器3字符串, True)
        Call string_Conversion_A(Config_string.传感器3字符串, ContrConfig.RWConfigList(9), 127)

        Call WriteZiKu(Config_string.传感器4字符串, True)
        Call string_Conversion_A(Config_string.传感器4字符串, ContrConfig.RWConfigList(9), 174)

        Call WriteZiKu(Config_string.传感器5字符串, True)
        Call string_Conversion_A(Config_string.传感器5字符串, ContrConfig.RWConfigList(9), 217)

        Call WriteZiKu(Config_string.传感器6字符串, True)
        Call string_Conversion_A(Config_string.传感器6字符串, ContrConfig.RWConfigList(9), 260)

        Call WriteZiKu(Config_string.传感器7字符串, True)
        Call string_Conversion_A(Config_string.传感器7字符串, ContrConfig.RWConfigList(9), 303)

        Call WriteZiKu(Config_string.传感器8字符串, True)
        Call string_Conversion_A(Config_string.传感器8字符串, ContrConfig.RWConfigList(9), 346)

        Call WriteZiKu(Config_string.传感器9字符串, True)
        Call string_Conversion_A(Config_string.传感器9字符串, ContrConfig.RWConfigList(9), 389)

        Call WriteZiKu(Config_string.传感器10字符串, True)
        Call string_Conversion_A(Config_string.传感器10字符串, ContrConfig.RWConfigList(9), 432)

        ' 写入开关量输入口文字
        Call WriteZiKu(Config_string.开关量输入口1显示字符串, True)
        ' Switch-input labels use the same list 10 offsets (5 + 15·k) that Get_Config_string
        ' decodes from.
        Call string_Conversion_A(Config_string.开关量输入口1显示字符串, ContrConfig.RWConfigList(10), 5)

        Call WriteZiKu(Config_string.开关量输入口2显示字符串, True)
        Call string_Conversion_A(Config_string.开关量输入口2显示字符串, ContrConfig.RWConfigList(10), 20)

        Call WriteZiKu(Config_string.开关量输入口3显示字符串, True)
        Call string_Conversion_A(Config_string.开关量输入口3显示字符串, ContrConfig.RWConfigList(10), 35)

        Call WriteZiKu(Config_string.开关量输入口4显示字符串, True)
        Call string_Conversion_A(Config_string.开关量输入口4显示字符串, ContrConfig.RWConfigList(10), 50)

        Call WriteZiKu(Config_string.开关量输入口5显示字符串, True)
        Call string_Conversion_A(Config_string.开关量输入口5显示字符串, ContrConfig.RWConfigList(10), 65)

        Call WriteZiKu(Config_string.开关量输入口6显示字符串, True)
        Call string_Conversion_A(Config_string.开关量输入口6显示字符串, ContrConfig.RWConfigList(10), 80)

        Call WriteZiKu(Config_string.开关量输入口7显示字符串, True)
        Call string_Conversion_A(Config_string.开关量输入口7显示字符串, ContrConfig.RWConfigList(10), 95)

        Call WriteZiKu(Config_string.开关量输入口8显示字符串, True)
        Call string_Conversion_A(Config_string.开关量输入口8显示字符串, ContrConfig.RWConfigList(10), 110)

        Call WriteZiKu(Config_string.开关量输入口9显示字符串, True)
        Call string_Conversion_A(Config_string.开关量输入口9显示字符串, ContrConfig.RWConfigList(10), 125)

        Call WriteZiKu(Config_string.开关量输入口10显示字符串, True)
        Call string_Conversion_A(Config_string.开关量输入口10显示字符串, ContrConfig.RWConfigList(10), 140)

        Call WriteZiKu(Config_string.开关量输入口11显示字符串, True)
        Call string_Conversion_A(Config_string.开关量输入口11显示字符串, ContrConfig.RWConfigList(10), 155)

        Call WriteZiKu(Config_string.开关量输入口12显示字符串, True)
        Call string_Conversion_A(Config_string.开关量输入口12显示字符串, ContrConfig.RWConfigList(10), 170)

        ' 写入维护标签
        Call WriteZiKu(Config_string.维护1标签, True)
        ' Maintenance labels use the list 15 offsets (10 + 20·k), matching the decoder.
        Call string_Conversion_A(Config_string.维护1标签, ContrConfig.RWConfigList(15), 10)

        Call WriteZiKu(Config_string.维护2标签, True)
        Call string_Conversion_A(Config_string.维护2标签, ContrConfig.RWConfigList(15), 30)

        Call WriteZiKu(Config_string.维护3标签, True)
        Call string_Conversion_A(Config_string.维护3标签, ContrConfig.RWConfigList(15), 50)

        Call WriteZiKu(Config_string.维护4标签, True)
        Call string_Conversion_A(Config_string.维护4标签, ContrConfig.RWConfigList(15), 70)

        Call WriteZiKu(Config_string.维护5标签, True)
        Call string_Conversion_A(Config_string.维护5标签, ContrConfig.RWConfigList(15), 90)


        ' 写入扩展输入口输入口
        Call WriteZiKu(Config_string.扩展输入口1显示字符串, True)
        ' Expansion-input labels use the list 16 offsets (7 + 15·k), matching the decoder.
        Call string_Conversion_A(Config_string.扩展输入口1显示字符串, ContrConfig.RWConfigList(16), 7)

        Call WriteZiKu(Config_string.扩展输入口2显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口2显示字符串, ContrConfig.RWConfigList(16), 22)

        Call WriteZiKu(Config_string.扩展输入口3显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口3显示字符串, ContrConfig.RWConfigList(16), 37)

        Call WriteZiKu(Config_string.扩展输入口4显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口4显示字符串, ContrConfig.RWConfigList(16), 52)

        Call WriteZiKu(Config_string.扩展输入口5显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口5显示字符串, ContrConfig.RWConfigList(16), 67)

        Call WriteZiKu(Config_string.扩展输入口6显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口6显示字符串, ContrConfig.RWConfigList(16), 82)

        Call WriteZiKu(Config_string.扩展输入口7显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口7显示字符串, ContrConfig.RWConfigList(16), 97)

        Call WriteZiKu(Config_string.扩展输入口8显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口8显示字符串, ContrConfig.RWConfigList(16), 112)

        Call WriteZiKu(Config_string.扩展输入口9显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口9显示字符串, ContrConfig.RWConfigList(16), 127)

        Call WriteZiKu(Config_string.扩展输入口10显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口10显示字符串, ContrConfig.RWConfigList(16), 142)

        Call WriteZiKu(Config_string.扩展输入口11显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口11显示字符串, ContrConfig.RWConfigList(16), 157)

        Call WriteZiKu(Config_string.扩展输入口12显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口12显示字符串, ContrConfig.RWConfigList(16), 172)

        Call WriteZiKu(Config_string.扩展输入口13显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口13显示字符串, ContrConfig.RWConfigList(16), 187)

        Call WriteZiKu(Config_string.扩展输入口14显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口14显示字符串, ContrConfig.RWConfigList(16), 202)

        Call WriteZiKu(Config_string.扩展输入口15显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口15显示字符串, ContrConfig.RWConfigList(16), 217)

        Call WriteZiKu(Config_string.扩展输入口16显示字符串, True)
        Call string_Conversion_A(Config_string.扩展输入口16显示字符串, ContrConfig.RWConfigList(16), 232)
        '=======================================
        ' AIN8模拟量输入
        Call WriteZiKu(Config_string.AIN8传感器1字符串, True)
        ' AIN8 labels use the list 18 offsets (35 + 43·k), matching the decoder.
        Call string_Conversion_A(Config_string.AIN8传感器1字符串, ContrConfig.RWConfigList(18), 35)

        Call WriteZiKu(Config_string.AIN8传感器2字符串, True)
        Call string_Conversion_A(Config_string.AIN8传感器2字符串, ContrConfig.RWConfigList(18), 78)

        Call WriteZiKu(Config_string.AIN8传感器3字符串, True)
        Call string_Conversion_A(Config_string.AIN8传感器3字符串, ContrConfig.RWConfigList(18), 121)

        Call WriteZiKu(Config_string.AIN8传感器4字符串, True)
        Call string_Conversion_A(Config_string.AIN8传感器4字符串, ContrConfig.RWConfigList(18), 164)

        Call WriteZiKu(Config_string.AIN8传感器5字符串, True)
        Call string_Conversion_A(Config_string.AIN8传感器5字符串, ContrConfig.RWConfigList(18), 207)

        Call WriteZiKu(Config_string.AIN8传感器6字符串, True)
        Call string_Conversion_A(Config_string.AIN8传感器6字符串, ContrConfig.RWConfigList(18), 250)

        Call WriteZiKu(Config_string.AIN8传感器7字符串, True)
        Call string_Conversion_A(Config_string.AIN8传感器7字符串, ContrConfig.RWConfigList(18), 293)

        Call WriteZiKu(Config_string.AIN8传感器8字符串, True)
        Call string_Conversion_A(Config_string.AIN8传感器8字符串, ContrConfig.RWConfigList(18), 336)

        Call WriteZiKu(Config_string.AIN8传感器9字符串, True)
        Call string_Conversion_A(Config_string.AIN8传感器9字符串, ContrConfig.RWConfigList(18), 379)

        Call WriteZiKu(Config_string.AIN8传感器10字符串, True)
        Call string_Conversion_A(Config_string.AIN8传感器10字符串, ContrConfig.RWConfigList(18), 422)

        ' Not applies only to ComStyle = 0, so this branch runs when the link is not the one
        ' ReadWriteZiKu sends on and at least one new label character was collected.
        If Not ComStyle = 0 And Len(ZK.ByteNum) > 0 Then
            ProgressBar.Visible = False
            FrmMain.Button1.Visible = False
            ' Clears the flag and sets ReadUcode before the message tells the user to write the
            ' new characters over USB or choose other characters.
            ZK.WriteZiKuFlag = False
            ComCmd.ReadUcode = True
            MsgBox(Common.Info(ParaSet.info_Text.用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替), MsgBoxStyle.Critical)
        End If

    End Sub
    '
    '配置文字转换到字库表（数据包）
    '
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)
        ' Walks exactly 22 slots. A character past the end of the string counts as a space, and a
        ' character of code 247 or more uses two slots, so at most 11 such characters fit.
        Dim I As Integer
        Dim j As Integer
        Dim CharStr$

        I = 1
        j = 1
        Do While j <= 22
            If Len(DataGridstr) < I Then
                CharStr = " "
            Else
                CharStr = Mid(DataGridstr, I, 1)
                I = I + 1
            End If

            '字符小于0或者大于255的为中文字符
            If (Asc(CharStr) < 0) Or (AscW(CharStr) >= 128) Then

                ' Characters that pass the outer test but have AscW below 247, or Asc equal to
                ' 128, are left alone here. Only code points of 247 and above are added to the
                ' tables.
                If Asc(CharStr) = 128 Or AscW(CharStr) < 247 Then
                Else
                    ' The last slot cannot hold a two-slot character, so that character is
                    ' replaced by a space.
                    If j = 22 Then CharStr = " "
                    ' Together with the increment at the bottom of the loop, this makes the
                    ' character use two of the 22 slots.
                    j = j + 1

                    ' A character already in StrWord or OtherStrWord is never added again. In
                    ' label mode, one already in LabelStrWord is also skipped, so the tables stay
                    ' free of duplicates.
                    If InStr(ZK.StrWord, CharStr) = 0 And InStr(ZK.OtherStrWord, CharStr) = 0 Then
                        If LabelStr = False Then
                            ZK.OtherStrWord = ZK.OtherStrWord & CharStr
                            ' Adding 65536 makes Hex return five digits starting with 1, and Mid
                            ' keeps the last four, which are zero-padded. For example, code 248
                            ' becomes 65784 = &H100F8, which gives "00F8".
                            ZK.OtherStrWordUcode = ZK.OtherStrWordUcode & Mid(Hex(AscW(CharStr) + 65536), 2, 4)
                            ' ByteNum gathers each newly added character so the caller can tell
                            ' whether anything new was met.
                            ZK.ByteNum = ZK.ByteNum & CharStr
                            ZK.ZK_Num_OHZ = ZK.ZK_Num_OHZ + 1 '记录自定义中文个数
                        Else
                            If InStr(ZK.LabelStrWord, CharStr) = 0 Then
                                ZK.LabelStrWord = ZK.LabelStrWord & CharStr
                                ZK.LabelStrWordUcode = ZK.LabelStrWordUcode & Mid(Hex(AscW(CharStr) + 65536), 2, 4)
                                ZK.ByteNum = ZK.ByteNum & CharStr
                                ZK.ZK_Num_Label = ZK.ZK_Num_Label + 1
                            End If
                        End If
                    End If
                    ' Set for every character of code 247 or more, whether or not it was new.
                    ' ClrFlashZK and WriteFlashZK then take their font-writing branch.
                    ZK.WriteChinese = True
                End If
            End If

            ' MenuString grows only in non-label mode. Every call in this module passes True, so
            ' those calls leave MenuString unchanged.
            If LabelStr = False Then
                If InStr(ZK.StrWord, CharStr) > 0 Then
                    ' A table character is written as 64000 plus its zero-based index, so the
                    ' first StrWord character gives Hex(64000) = "FA00". The leading &HFA is the
                    ' same 250 lead-byte threshold used in the register encoding.
                    ZK.MenuString = ZK.MenuString & Hex(InStr(ZK.StrWord, CharStr) + 64000 - 1)
                Else
                    If InStr(ZK.OtherStrWord, CharStr) > 0 Then
                        ' OtherStrWord codes follow after StrWord's. The third OtherStrWord
                        ' character with a 300-character StrWord gives 64000 + 300 + 2 = 64302,
                        ' which is "FB2E".
                        ZK.MenuString = ZK.MenuString & Hex(InStr(ZK.OtherStrWord, CharStr) + 64000 + Len(ZK.StrWord) - 1)
                    Else
                        ' A character found in neither table is written as its ANSI code without
                        ' padding. For example, a space gives "20".
                        ZK.MenuString = ZK.MenuString & Hex(Asc(CharStr))
                    End If
                End If
            End If
            j = j + 1

        Loop

    End Sub

    ''' <summary>
    ''' Packs inString into the IndataValue of registers N to N+9, low byte first. &amp;H1FF serves
    ''' as a "no byte" marker because it cannot be a byte value.
    ''' </summary>
    Public Sub string_Conversion_A(ByVal inString As String, ByVal RWcon As RWConfig, ByVal N As UInt16)
        Dim StrTemp2 As UInt16
        Dim i, k, HzNum As Short
        Dim j As UInt16
        Dim ChrTemp$
        Dim lastStringAsc1 As UInt16
        Dim Buff2 As UInt16

        lastStringAsc1 = &H1FF
        StrTemp2 = &H1FF
        Buff2 = &H1FF

        '**********下面是字符串(配置文字）转换为ASCII数组*********
        For i = 0 To 9
            ' 8224 is &H2020, two spaces, so any register the string does not reach reads back
            ' blank.
            RWcon.ConfigList(N + i).IndataValue = 8224
        Next
        If Len(inString) > 0 Then

            For i = 1 To Len(inString)
                ChrTemp$ = Mid(inString, i, 1)

                ' Characters with AscW of 250 or more, or a negative Asc, are encoded as table
                ' codes. HzNum counts them, because each takes two bytes and this shifts the
                ' padding loop.
                If AscW(ChrTemp$) >= 250 Or (Asc(ChrTemp$) < 0) Then
                    HzNum = HzNum + 1

                    ' The chain of lookups yields the character's 1-based position in the combined
                    ' StrWord, OtherStrWord and LabelStrWord sequence.
                    StrTemp2 = InStr(ZK.StrWord, ChrTemp$)

                    If StrTemp2 = 0 Then '22字库文字中有汉字（及部份符号）时，StrTemp2为[字库文字的行数]。
                        StrTemp2 = InStr(ZK.OtherStrWord, ChrTemp$) + Len(ZK.StrWord)
                        If StrTemp2 = Len(ZK.StrWord) Then '用自定字库表，Other字库小于最大15个字符
                            StrTemp2 = InStr(ZK.LabelStrWord, ChrTemp$) + Len(ZK.StrWord) + Len(ZK.OtherStrWord)
                        End If
                    End If
                    '下面是获取定义新汉字的UCODE的序号码,从0开始

                    If StrTemp2 = 0 Then '22
                        ' A position of zero is sent as two spaces.
                        StrTemp2 = &H20
                        Buff2 = &H20
                    Else
                        ' The position becomes a zero-based index and is split into a trail byte
                        ' and a lead byte of 250 + index\256. For example, position 301 becomes
                        ' index 300, giving trail 44 and lead 251.
                        StrTemp2 = StrTemp2 - 1
                        Buff2 = StrTemp2 Mod 256
                        StrTemp2 = 250 + StrTemp2 \ 256
                    End If

                Else
                    ' A single-byte character. Buff2 is set to the marker because there is no
                    ' trailing byte to place.
                    StrTemp2 = Asc(ChrTemp$)
                    Buff2 = &H1FF
                End If

                ' With no low byte pending, this character's first byte becomes the register's low
                ' half, and its trail byte, if any, moves up to pair with it.
                If lastStringAsc1 = &H1FF Then
                    lastStringAsc1 = StrTemp2
                    StrTemp2 = Buff2
                    Buff2 = &H1FF
                End If
                ' A register is written only once a high byte is available. For "AB", 'A' waits as
                ' the low byte, then 'B' completes register 0 as &H4241.
                If Not StrTemp2 = &H1FF Then
                    ' In the last register, a high byte of 250 or more would be a lead byte whose
                    ' trail has no room, so it is replaced by a space.
                    If j = 9 Then
                        If StrTemp2 >= 250 Then
                            StrTemp2 = &H20
                        End If
                    End If
                    RWcon.ConfigList(N + j).IndataValue = (StrTemp2 << 8) + lastStringAsc1
                    ' After register 9 is filled, the rest of the string is dropped and no padding
                    ' is needed.
                    If j >= 9 Then
                        Exit Sub
                    End If

                    ' The trail byte, or the marker, becomes the next register's pending low byte.
                    lastStringAsc1 = Buff2
                    StrTemp2 = &H1FF
                    Buff2 = &H1FF
                    j = j + 1
                End If

            Next i

            ' Padding: any pending low byte is paired with a space, and every later register
            ' becomes &H2020.
            If lastStringAsc1 = &H1FF Then lastStringAsc1 = &H20
            StrTemp2 = &H20
            Buff2 = &H20

            ' The bounds leave j at register 9. For "A", i = 2 and HzNum = 0, so the even k from 2
            ' to 20 write ten registers, 0 to 9, starting with &H2041. For "AB", the even k from 4
            ' to 20 write registers 1 to 9.
            For k = i + HzNum To 10 * 2
                If (k + HzNum - 1) Mod 2 = 1 Then
                    RWcon.ConfigList(N + j).IndataValue = (StrTemp2 << 8) + lastStringAsc1
                    j = j + 1
                    lastStringAsc1 = &H20
                End If
            Next
        Else
            ' An empty string leaves all ten registers as &H2020.
            For i = 0 To 9
                RWcon.ConfigList(N + i).IndataValue = 8224
            Next
        End If

    End Sub

    '开始写入、读出FLASH字库
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As UInt16, Optional ByVal ByteNum As String = "0") As Boolean

        ' Sends one command to device flash, splitting a function-10 payload into frames of at
        ' most 104 hex digits. It waits for a reply to each frame and returns True only when the
        ' last frame has been answered.
        Dim SendData() As Byte = New Byte() {0}
        Dim CurrReg As UInt16 = &H0     '当前写入的寄存器地址。
        Dim ReadLeng As UInt16          '500字节以内的写入。
        Dim MaxLeng As UInt16           '连续写寄存器的最大限制
        '-------------------------------
        Dim bytLoop1 As UInt16

        Dim Buff1, Buff3 As Byte
        Dim Buff2 As UInt16 '记录已经写入长度。
        Dim TempLeng As UInt16 '记录总的需要写入的数据长度
        '-------------------------------
        Dim ReadBuff() As Byte

        Buff1 = 3
        Buff3 = 3
        Buff2 = 0
        CurrReg = 0
        ' TempLeng keeps the full length for the progress calculation, because DataLeng shrinks
        ' with each frame.
        TempLeng = DataLeng

        ' Only ComStyle 0 sends. Any other value returns False at once, without touching Com_Hold
        ' or ComData_Err.
        If ComStyle <> 0 Then
            Exit Function
        End If

        ' A run-time error anywhere below jumps to ErrQuit. The result is False at that point,
        ' because it is set False at the start of every frame and True only just before the
        ' successful exit.
        On Error GoTo ErrQuit

        ' Com_Hold stays set for the whole exchange, and ErrQuit releases it on every exit from
        ' here on.
        APC.Common.Com_Hold = True '设置通讯占用

ReWriteLoop:
        ' The sequence code goes 1, 2, …, 255, 1 and never uses 0. Each frame gets a new code, and
        ' that code is sent in place of the Addr argument.
        If YzCode = &HFF Then YzCode = 0
        YzCode = YzCode + 1
        Addr = YzCode

        ' 104 hex digits is 52 data bytes per frame.
        MaxLeng = 104 '连续写寄存器的最大限制
        If DataLeng > MaxLeng Then
            ReadLeng = MaxLeng
        Else
            ReadLeng = DataLeng
        End If

        ReadWriteZiKu = False '设置返回标志
        ' A communication error that is already flagged ends the call with False before anything
        ' is sent.
        If APC.Common.Com_Err = True Then GoTo ErrQuit

        ' Function 9 frame: code, function, 32-bit address high byte first, 16-bit length high
        ' byte first, and then two CRC bytes.
        If FunNum = 9 Then
            ReDim SendData(0 To 9)

            SendData(0) = Addr
            SendData(1) = FunNum
            SendData(2) = StartAddr >> 24
            SendData(3) = (StartAddr >> 16) And &HFF
            SendData(4) = (StartAddr >> 8) And &HFF
            SendData(5) = StartAddr And &HFF
            SendData(6) = ReadLeng >> 8
            SendData(7) = ReadLeng And &HFF

            ' CRCH and CRCL are seeded with &HFF, each header byte is passed to Calc_CRC, and the
            ' results are appended with CRCL first.
            CRCH = &HFF : CRCL = &HFF
            For bytLoop1 = 0 To 7
                Calc_CRC(SendData(bytLoop1))
            Next

            SendData(8) = CRCL
            SendData(9) = CRCH
        ElseIf FunNum = 10 Then
            ' ReadLeng counts hex digits, so ReadLeng / 2 data bytes follow the seven header
            ' bytes, then two CRC bytes. A full 52-byte frame is 61 bytes.
            ReDim SendData(0 To 7 + ReadLeng / 2 + 1)

            SendData(0) = Addr
            SendData(1) = FunNum
            ' CurrReg counts the hex digits already sent, so the address advances by CurrReg / 2
            ' bytes. A 300-digit payload goes out as 52 bytes at StartAddr, 52 at StartAddr + 52,
            ' and 46 at StartAddr + 104.
            SendData(2) = (StartAddr + (CurrReg / 2)) >> 24
            SendData(3) = ((StartAddr + (CurrReg / 2)) >> 16) And &HFF
            SendData(4) = ((StartAddr + (CurrReg / 2)) >> 8) And &HFF
            SendData(5) = (StartAddr + (CurrReg / 2)) And &HFF
            SendData(6) = ReadLeng / 2
            '-----
            If ZK.WritingZK = True Then
                If ZK.WritingLang = True Then
                    ' Progress moves by whole-frame counts. For a 300-digit payload, 300\104 = 2,
                    ' so the language path shows 15, 30 and then 45 for the three frames.
                    ProgressBar.Value = 15 + ((TempLeng \ MaxLeng - DataLeng \ MaxLeng) * 30) / (TempLeng \ MaxLeng)
                Else
                    ProgressBar.Value = 30 + ((TempLeng \ MaxLeng - DataLeng \ MaxLeng) * 40) / (TempLeng \ MaxLeng)
                End If

            End If

            '读取数据
            If ReadLeng = 0 Then
                SendData(7) = CByte("&h" & ByteNum.Substring(2 * CurrReg, 2))  '读取一个写入16位FLASH
            Else
                If ReadLeng / 2 >= 1 Then
                    ' Each pair of hex digits starting at CurrReg becomes one data byte after the
                    ' seventh header byte.
                    For bytLoop1 = 0 To ReadLeng / 2 - 1
                        SendData(7 + bytLoop1) = CByte("&h" & ByteNum.Substring(2 * bytLoop1 + CurrReg, 2))   '读取连续写入16位FLASH
                    Next
                End If

            End If


            CRCH = &HFF : CRCL = &HFF
            ' The CRC covers the header and all data bytes, and is appended after the data.
            For bytLoop1 = 0 To 6 + ReadLeng / 2
                Calc_CRC(SendData(bytLoop1))
            Next

            SendData(7 + ReadLeng / 2) = CRCL
            SendData(8 + ReadLeng / 2) = CRCH

        End If

        If ComStyle = 0 Then
            If USB_HID.WriteReport(SendData) = 0 Then '发送数据
                GoTo ErrQuit
            End If
        Else
            '串口发送代码
        End If

        '------------------------------------

        ReDim ReadBuff(0 To 9)
        ' The reply buffer is ten bytes for function 9 and larger for function 10, to fit the
        ' frame plus one spare byte.
        If FunNum = 10 Then ReDim ReadBuff(0 To 7 + ReadLeng + 1) '最后一个用于扩展

        Tmr_Rxd_Flag = False
        ' Tmr_Rxd_Flag is cleared before the timer starts. The polling loop fails as soon as the
        ' flag becomes true.
        Tmr_Rxd.Interval = 300
        Tmr_Rxd.Enabled = True

ComLoop:
        If Tmr_Rxd_Flag Then
            Tmr_Rxd.Enabled = False
            GoTo ErrQuit
        End If

        ' Any report that is read counts as the reply; its contents are not checked here.
        If USB_HID.ReadReport(ReadBuff) Then GoTo DataCorrect

        If Tmr_Rxd_Flag Then
            Tmr_Rxd.Enabled = False
            GoTo ErrQuit
        End If

        ' DoEvents lets the form and its timer run while this loop polls for a reply.
        Application.DoEvents()
        GoTo ComLoop


DataCorrect:
        Tmr_Rxd.Enabled = False


        '获取数据正确
        If DataLeng <= ReadLeng Then
            ReadWriteZiKu = True
            GoTo ErrQuit
        Else
            CurrReg = CurrReg + ReadLeng
            DataLeng = DataLeng - ReadLeng
            GoTo ReWriteLoop
        End If

ErrQuit:
        ' ComData_Err always ends up as the opposite of the result.
        If ReadWriteZiKu = False Then
            APC.Common.ComData_Err = True
        Else
            APC.Common.ComData_Err = False
        End If
        APC.Common.Com_Hold = False
        Exit Function

    End Function

    '进行擦除字库写入区域的操作
    Public Sub ClrFlashZK()
        ' Before a font write, sends two function-9 commands, of length 0 and then 1, to each
        ' 2048-byte block of the bitmap area and to one further address.
        Dim ClrZKByte As Byte
        Dim J As Integer

        If ZK.WriteChinese Then
            ' The block count covers the bitmaps beyond the first 256 characters, at 72 bytes
            ' each. For a total of 300, (300 − 256)·72 / 2048 = 1.55, which the Byte conversion
            ' rounds to 2.
            ClrZKByte = ((ZK.ZK_Num_OHZ + ZK.ZK_Num_Label + ZK.ZK_Num_HZ - 256) * 72 / 2048)

            ' The loop includes ClrZKByte, so a count of 2 sends commands to three blocks. Any
            ' failure sets WorkNum to 0 and stops.
            For J = 0 To ClrZKByte
                If ReadWriteZiKu(0, 9, 134481920 + 2048 * J, 0, "0") = False Then
                    WorkNum = 0
                    Exit Sub '98
                End If
                If ReadWriteZiKu(0, 9, 134481920 + 2048 * J, 1, "0") = False Then
                    WorkNum = 0
                    Exit Sub '98
                End If
            Next

            ProgressBar.Value = 5
            ' The second address gets the same pair of commands in both branches. When only
            ' WriteOther is set, this address is the only one sent.
            If ReadWriteZiKu(0, 9, 134516736, 0, "0") = False Then
                WorkNum = 0
                Exit Sub '98
            End If
            If ReadWriteZiKu(0, 9, 134516736, 1, "0") = False Then
                WorkNum = 0
                Exit Sub '98
            End If

            If ZK.WritingLang Then
                ProgressBar.Value = 10
            Else
                ProgressBar.Value = 15
            End If

        ElseIf ZK.WriteOther Then
            If ReadWriteZiKu(0, 9, 134516736, 0, "0") = False Then
                WorkNum = 0
                Exit Sub '98
            End If
            If ReadWriteZiKu(0, 9, 134516736, 1, "0") = False Then
                WorkNum = 0 '98
            End If

        End If
    End Sub

    '字库写入FLASH
    Public Sub WriteFlashZK()
        ' When WriteChinese is set, rebuilds ByteNum as 144-digit bitmaps and writes them to the
        ' bitmap area. When only WriteOther is set, writes ByteNum as the caller left it to the
        ' second address.
        Dim I As UInt16

        If ZK.WriteChinese Then

            ZK.ByteNum = ""

            ' Starting at the 257th character skips StrWord's first 256. The bitmap at position k
            ' therefore belongs to combined index 256 + k, the same 256 that ClrFlashZK subtracts.
            For I = 257 To Len(ZK.StrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku24_24(AscW(Mid(ZK.StrWord, I, 1)))
            Next

            ' OtherStrWord and then LabelStrWord follow, in the same order as the combined index
            ' that string_Conversion_B decodes.
            For I = 1 To Len(ZK.OtherStrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku24_24(AscW(Mid(ZK.OtherStrWord, I, 1)))
            Next

            For I = 1 To Len(ZK.LabelStrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku24_24(AscW(Mid(ZK.LabelStrWord, I, 1)))
            Next

            If ZK.WritingLang = True Then
                ProgressBar.Value = 15
            Else
                ProgressBar.Value = 30
            End If

            ' WritingZK makes ReadWriteZiKu update ProgressBar frame by frame during this write
            ' only.
            ZK.WritingZK = True
            If ReadWriteZiKu(0, 10, 134481920, Len(ZK.ByteNum), ZK.ByteNum) = False Then 'FLASH字库写入
                ZK.WritingZK = False
                WorkNum = 0
                Exit Sub
            End If
            ZK.WritingZK = False

            ' After the data is written, a function-9 command of length 2 is sent to the same
            ' address, and its failure also stops the sequence.
            If ReadWriteZiKu(0, 9, 134481920, 2) = False Then
                WorkNum = 0
                Exit Sub
            End If

            If ZK.WritingLang Then
                ProgressBar.Value = 42
            Else
                ProgressBar.Value = 70
            End If

        ElseIf ZK.WriteOther Then
            ' This branch sends whatever ByteNum holds on entry, without rebuilding it.
            If ReadWriteZiKu(0, 10, 134516736, Len(ZK.ByteNum), ZK.ByteNum) = False Then 'FLASH字库写入
                WorkNum = 0
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, 134516736, 2) = False Then
                WorkNum = 0
                Exit Sub
            End If

        End If
        ' ByteNum is emptied only when this line is reached. The failure exits leave it holding
        ' the payload.
        ZK.ByteNum = ""
    End Sub

    '写入Ucode定义的字库
    Public Sub WriteUcode()

        ' Header of three four-digit hex counts: OtherStrWord, OtherStrAsc and LabelStrWord
        ' lengths. For example, 3, 0 and 5 give "000300000005".
        ZK.ByteNum = Mid(Hex(Len(ZK.OtherStrWord) + 65536), 2, 4) & Mid(Hex(Len(ZK.OtherStrAsc) + 65536), 2, 4) & Mid(Hex(Len(ZK.LabelStrWord) + 65536), 2, 4)

        Dim buffnum As UInt16
        ' buffnum is 2 either way. The flag only adds the ReadWriteData call first, and that
        ' call's result is not checked.
        If ZK.WStrWordUcodeFlag = True Then
            buffnum = 2
            ReadWriteData(0, 6, 20000, Len(ZK.StrWord), 0)
        Else
            buffnum = 2
        End If

        If ZK.WritingLang = True Then
            ProgressBar.Value = 44
        Else
            ProgressBar.Value = 80
        End If

        ' &H4E20 is 20000, the same base as the ReadWriteData call. The six header bytes occupy
        ' base + 2 to base + 8.
        If Not (ReadWriteZiKu(0, 10, &H4E20 + buffnum, Len(ZK.ByteNum), ZK.ByteNum)) Then

            MsgBox(Common.Info(ParaSet.info_Text.写入数据失败))
            WorkNum = 0
            Exit Sub
        End If

        If ZK.WritingLang = True Then
            ProgressBar.Value = 46
        Else
            ProgressBar.Value = 85
        End If

        ' Unicode codes start at base + 8, two bytes each. With the flag, StrWord's codes are
        ' rewritten too; without it, writing starts after them at 8 + 2·Len(StrWord).
        If ZK.WStrWordUcodeFlag = True Then
            ZK.ByteNum = ZK.StrWordUcode & ZK.OtherStrWordUcode & ZK.LabelStrWordUcode

            buffnum = 8
        Else
            ZK.ByteNum = ZK.OtherStrWordUcode & ZK.LabelStrWordUcode

            buffnum = Len(ZK.StrWord) * 2 + 8
        End If
        ' With no OtherStrWord or LabelStrWord codes and no flag, ByteNum is empty and no second
        ' write is made.
        If Len(ZK.ByteNum) > 0 Then
            If Not (ReadWriteZiKu(0, 10, &H4E20 + buffnum, Len(ZK.ByteNum), ZK.ByteNum)) Then
                MsgBox(Common.Info(ParaSet.info_Text.写入数据失败))
                WorkNum = 0
                Exit Sub
            End If
        End If

        If ZK.WritingLang = True Then
            ProgressBar.Value = 50
        Else
            ProgressBar.Value = 90
        End If

        ' The flag is cleared and ReadUcode is set only after both writes succeed. A failure shows
        ' a message and leaves the flag as it was.
        ZK.WStrWordUcodeFlag = False
        ComCmd.ReadUcode = True

    End Sub

    '字符写入FLASH
    Public Sub WriteFlashString()
        '=======================
        ZK.ByteNum = ZK.MenuString

        ' BlockNum counts whole 2048-byte blocks in the menu string, whose hex digits are two per
        ' byte. For example, 10000 digits is 5000 bytes, which gives BlockNum 2.
        Dim BlockNum As Integer = (Len(ZK.ByteNum) \ 2) \ 2048
        Dim i As Integer

        ' When the byte count is an exact multiple of 2048, only the whole blocks receive the
        ' commands. An empty MenuString sends nothing.
        If ((Len(ZK.ByteNum) / 2) Mod 2048) = 0 Then '判断是否为2048字节的整数倍
            For i = 0 To BlockNum - 1
                If ReadWriteZiKu(0, 9, 134447104 + (i * 2048), 0) = False Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub '98
                End If
                If ReadWriteZiKu(0, 9, 134447104 + (i * 2048), 1) = False Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub '98
                End If
                ' This loop moves ProgressBar from 50 toward 55.
                ProgressBar.Value = 50 + (i * 5) / BlockNum
            Next
        Else
            ' Otherwise the partial block after the whole ones also receives the commands. With
            ' 5000 bytes, blocks 0, 1 and 2 are covered.
            For i = 0 To BlockNum - 1
                If ReadWriteZiKu(0, 9, 134447104 + (i * 2048), 0) = False Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub '98
                End If
                If ReadWriteZiKu(0, 9, 134447104 + (i * 2048), 1) = False Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True
                    Exit Sub '98
                End If
                ProgressBar.Value = 50 + (i * 5) / BlockNum
            Next

            '最后一个块时需要判断是否超出2048*N
            If ReadWriteZiKu(0, 9, 134447104 + ((BlockNum - 0) * 2048), 0) = False Then
                WorkNum = 0
                Frm_Translate.Button2.Enabled = True
                Exit Sub '98
            End If
            If ReadWriteZiKu(0, 9, 134447104 + ((BlockNum - 0) * 2048), 1) = False Then
                WorkNum = 0
                Frm_Translate.Button2.Enabled = True
                Exit Sub '98
            End If

        End If
        '=======================

        Dim j As Integer

        If (Len(ZK.ByteNum) / 2) Mod 2048 = 0 Then '判断是否为2048字节的整数倍
            For j = 0 To BlockNum - 1
                ' Each whole block is 4096 hex digits (&H1000), which is 2048 bytes, taken from
                ' the matching slice of the string.
                If Not (ReadWriteZiKu(0, 10, 134447104 + (j * 2048), &H1000, ZK.ByteNum.Substring(j * 4096, 4096))) Then 'FLASH字库写入
                    MsgBox(Common.Info(ParaSet.info_Text.写入数据失败))
                    Frm_Translate.Button2.Enabled = True
                    WorkNum = 0
                    Exit Sub
                End If
                ' This loop moves ProgressBar from 57 toward 97.
                ProgressBar.Value = 57 + ((j * 40) / BlockNum)
            Next '每块2048
        Else
            For j = 0 To BlockNum - 1
                If Not (ReadWriteZiKu(0, 10, 134447104 + (j * 2048), &H1000, ZK.ByteNum.Substring(j * 4096, 4096))) Then 'FLASH字库写入
                    MsgBox(Common.Info(ParaSet.info_Text.写入数据失败))
                    Frm_Translate.Button2.Enabled = True
                    WorkNum = 0
                    Exit Sub
                End If
                ProgressBar.Value = 57 + ((j * 40) / BlockNum)
            Next '最后一个块时需要判断是否超出2048的整数倍

            ' The remainder is written last. With 10000 digits, the last 1808 digits (10000 Mod
            ' 4096) go to block 2.
            If Not (ReadWriteZiKu(0, 10, 134447104 + ((BlockNum - 0) * 2048), (Len(ZK.ByteNum) Mod 4096), ZK.ByteNum.Substring((BlockNum - 0) * 4096, Len(ZK.ByteNum) - ((BlockNum - 0) * 4096)))) Then 'FLASH字库写入
                MsgBox(Common.Info(ParaSet.info_Text.写入数据失败))
                Frm_Translate.Button2.Enabled = True
                WorkNum = 0
                Exit Sub
            End If
        End If

        ' The completion message, the final progress value and re-enabling Button2 happen only on
        ' the language-write path.
        If ZK.WritingLang = True Then
            ProgressBar.Value = 100
            MsgBox(Common.Info(ParaSet.info_Text.模块配置写入完成))

            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Visible = False
            End If
            ZK.WritingLang = False
            Frm_Translate.Button2.Enabled = True
        End If
        ' Reached only when every write succeeded; the failure exits leave ByteNum set.
        ZK.ByteNum = ""
    End Sub

    '将汉字的UNICODE字库文件转换为ASCII
    '一个汉字24行，每行3个字节，每个字节转换成两个16进制数。
    '所以总共24*3*2=144个16进制数字
    Public Function GetZiku24_24(ByVal StrUcode As UInt16) As String
        '获取汉字 UNICODE的偏移地址   
        'UNICODE的偏移地址=(UNICODE的码-3000H)*72
        Dim fs As System.IO.Stream
        ' Returns 144 hex digits, the 72-byte 24 x 24 bitmap of one character, from an embedded
        ' table that starts at U+3000. A code outside the table gives an all-zero bitmap. A
        ' missing resource gives the same bitmap and shows a message.
        Dim rbuf() As Byte
        ' Each call opens and reads the whole embedded resource, so WriteFlashZK reads it once for
        ' every character it converts.
        Dim ZiKufilename As String
        Dim Offset As UInt32
        Dim ZiKuBuff As New System.Text.StringBuilder
        Dim Buff2 As Byte

        If StrUcode < &H3000 Then
            Return New String("0"c, 144)
        End If
        ' Each character takes 72 bytes. For example, &H3010 gives 16·72 = 1152.
        Offset = (StrUcode - &H3000) * 72

        ' The resource name is built from the assembly name. GetManifestResourceStream returns
        ' Nothing when no resource has that name, so fs.Length throws and the Catch branch runs.
        ZiKufilename = My.Application.Info.AssemblyName & ".hzk24f.dat"
        Try
            fs = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(ZiKufilename)

            ReDim rbuf(0 To fs.Length - 1)
            fs.Read(rbuf, 0, rbuf.Length)
            fs.Close()

            If Offset >= rbuf.Length Then
                Return "000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"
            End If

        Catch ex As Exception '此位置可能发生问题处
            MsgBox(Common.Info(ParaSet.info_Text.缺少字库文件_请与厂家联系))
            Return "000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"

        End Try

        For Buff2 = 0 To 71 '共3个字节(24*3 =72点）转换为72个16进制数字
            ' Right pads each byte to two hex digits, so &HA becomes "0A", and the 72 bytes always
            ' give 144 digits.
            ZiKuBuff.Append(Right("00" & Hex(rbuf(Offset + Buff2)), 2)) '将汉字的UNICODE字库文件转换为ASCII
        Next

        Return ZiKuBuff.ToString
    End Function


End Module
