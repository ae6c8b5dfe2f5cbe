''' <summary>
''' Edits one numbered custom-time-period output entry in configuration list 11. On load it reads
''' the period number from the node's info text, finds five Config_Output members by building their
''' names, and copies their values into two combo boxes, two edit controls and sixteen check boxes.
''' Changing Enabled reloads when ReadWriteFlag is True and writes back otherwise; closing the form
''' also writes back. A failed read stops later writes.
''' </summary>
Public Class Frm_Out_Delay_User
    Private ReadFailed As Boolean

    Dim Index As Byte
    Dim ValidTime_Index As Config_Output
    Dim DelayTime_Index As Config_Output
    Dim OutputTime_index As Config_Output
    Dim OutputType_index As Config_Output
    Dim OutputContent_index As Config_Output
    ''' <summary>
    ''' Array position equals bit position in the valid-time mask: chks(0) is bit 0, chks(15) is bit
    ''' 15.
    ''' </summary>
    Dim chks() As CheckBox
    Private Sub Frm_Out_Delay_User_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub
    Private Sub Frm_Out_Delay_User_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Out_Delay_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = NodeTag.frmInfo
        ComboBox1.Items.AddRange(StrList.OutPut)
        ComboBox2.Items.AddRange(StrList.OutPutAndAV)
        SetCombobox_DroplistWidth(ComboBox1)


        chks = New CheckBox() {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9, CheckBox10, CheckBox11, CheckBox12, CheckBox13, CheckBox14, CheckBox15, CheckBox16}

        Index = Val(NodeTag.frmInfo)
        ' If no enum member has the built name, Enum.Parse throws and Load ends before ReadValue
        ' runs.
        ValidTime_Index = CType([Enum].Parse(GetType(Config_Output), "自定义时间段配置内容" & Index & "有效时间段"), Config_Output)
        DelayTime_Index = CType([Enum].Parse(GetType(Config_Output), "自定义时间段配置内容" & Index & "延时输出时间"), Config_Output)
        OutputTime_index = CType([Enum].Parse(GetType(Config_Output), "自定义时间段配置内容" & Index & "输出时间"), Config_Output)
        OutputType_index = CType([Enum].Parse(GetType(Config_Output), "自定义时间段配置内容" & Index & "与输出有效类型"), Config_Output)
        OutputContent_index = CType([Enum].Parse(GetType(Config_Output), "自定义时间段配置内容" & Index & "与输出内容"), Config_Output)


        ' Must run after the five indexes are resolved, because ReadValue looks up values through
        ' them.
        ReadValue()

    End Sub
    Private Sub ReadValue()
        ReadFailed = False
        Try
            ' The stored value is used directly as the list position.
            ComboBox1.SelectedIndex = ContrConfig.RWConfigList(11).ConfigList(OutputContent_index).IndataValue
            ComboBox2.SelectedIndex = ContrConfig.RWConfigList(11).ConfigList(OutputType_index).IndataValue
            EditConfig_1.CValue = ContrConfig.RWConfigList(11).ConfigList(DelayTime_Index).IndataValue
            EditConfig_2.CValue = ContrConfig.RWConfigList(11).ConfigList(OutputTime_index).IndataValue
            Dim v As UInt16 = ContrConfig.RWConfigList(11).ConfigList(ValidTime_Index).IndataValue
            For i As Byte = 0 To 15
                ' Nonzero converts to True, so v = 5 (binary 101) checks chks(0) and chks(2).
                chks(i).Checked = (v >> i) And 1
            Next

        Catch ex As Exception
            ReadFailed = True
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try

    End Sub
    Private Sub WriteValue()
        ' Prevents saving control contents that were never filled from configuration.
        If ReadFailed Then Exit Sub
        Try

            ContrConfig.RWConfigList(11).ConfigList(OutputContent_index).IndataValue = ComboBox1.SelectedIndex
            ContrConfig.RWConfigList(11).ConfigList(OutputType_index).IndataValue = ComboBox2.SelectedIndex
            ContrConfig.RWConfigList(11).ConfigList(DelayTime_Index).IndataValue = EditConfig_1.CValue
            ContrConfig.RWConfigList(11).ConfigList(OutputTime_index).IndataValue = EditConfig_2.CValue
            Dim v As UInt16
            ' SByte lets the counter step past 0 to -1 and end the loop. Bit 15 goes in first and
            ' is shifted up, so with chks(0) and chks(2) checked v ends at 5, matching ReadValue.
            For i As SByte = 15 To 0 Step -1
                v = v * 2 + IIf(chks(i).Checked = True, 1, 0)
            Next
            ContrConfig.RWConfigList(11).ConfigList(ValidTime_Index).IndataValue = v

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
