''' <summary>
''' Edits one group of stored settings, entry 8 of ContrConfig.RWConfigList, through a checkbox, a
''' cycle-mode combo, a day or week combo, and hour and minute combos. Load fills the lists that
''' match the stored cycle mode, and then ReadValue copies the stored values into the controls.
''' WriteValue copies them back when the form closes, or when Enabled changes while ReadWriteFlag is
''' False. ReadFailed links the two: after a failed read, WriteValue does nothing, so half-loaded
''' controls never overwrite stored values. frmLoad keeps the cycle-mode handler from rebuilding
''' lists while Load sets the first selection.
''' </summary>
Public Class Frm_Stop
    ''' <summary>
    ''' Set by ReadValue when copying values into the controls throws, and checked first by
    ''' WriteValue.
    ''' </summary>
    Private ReadFailed As Boolean
    ''' <summary>
    ''' Stays False until Load finishes, so the selection that ReadValue makes in ComboBox2 during
    ''' Load does not rebuild ComboBox3.
    ''' </summary>
    Private frmLoad As Boolean    'form load ok flag

    '*********************************************
    'form event
    '*********************************************
    Private Sub Frm_Stop_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadWriteFlag picks the direction: when True, the controls are refreshed from the stored
        ' config; otherwise the current control values are stored.
        If ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub
    Private Sub Frm_Stop_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Stop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初始化控件
        ComboBox2.Items.AddRange(StrList.CycleMode)
        ' ComboBox3's list must exist before ReadValue sets its SelectedIndex, and the change
        ' handler is still inactive, so the list is built here for the stored mode. Mode 2 fills
        ' no list and only moves Panel5 up.
        Select Case ContrConfig.RWConfigList(8).ConfigList(12).IndataValue
            Case 0
                Add_Day()
                Panel5.Top = 66
            Case 1
                Add_Week()
                Panel5.Top = 66
            Case 2
                Panel5.Top = ComboBox3.Top - 5
        End Select
        Add_Hour()
        Add_Min()
        '显示配置
        ReadValue()
        frmLoad = True
    End Sub
    Private Sub ReadValue()
        ReadFailed = False
        Try
            CheckBox1.Checked = ContrConfig.RWConfigList(8).ConfigList(11).IndataValue
            ComboBox2.SelectedIndex = ContrConfig.RWConfigList(8).ConfigList(12).IndataValue
            Select Case ComboBox2.SelectedIndex
                Case 0  '按日
                    ' The stored day is 1-based while the list starts with day 1 at index 0, so a
                    ' stored 15 selects index 14. WriteValue adds the 1 back.
                    ComboBox3.SelectedIndex = ContrConfig.RWConfigList(8).ConfigList(13).IndataValue - 1
                Case 1  '按周
                    ' The week value is stored as the plain index into StrList.WeekList.
                    ComboBox3.SelectedIndex = ContrConfig.RWConfigList(8).ConfigList(14).IndataValue
                Case 2  '按日期
                    Panel5.Top = ComboBox3.Top - 5
            End Select
            ComboBox4.SelectedIndex = ContrConfig.RWConfigList(8).ConfigList(15).IndataValue
            ComboBox5.SelectedIndex = ContrConfig.RWConfigList(8).ConfigList(16).IndataValue
            EditConfig_1.CValue = ContrConfig.RWConfigList(8).ConfigList(17).IndataValue
        Catch ex As Exception
            ' Any stored value that is not a valid index for its list ends up here.
            ReadFailed = True
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        ' Skipping the write keeps the defaults left by a failed read from replacing the stored
        ' values.
        If ReadFailed Then Exit Sub
        Try
            ' The checkbox is stored as 1 or 0.
            ContrConfig.RWConfigList(8).ConfigList(11).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            ContrConfig.RWConfigList(8).ConfigList(12).IndataValue = ComboBox2.SelectedIndex
            Select Case ComboBox2.SelectedIndex
                Case 0  '按日
                    ContrConfig.RWConfigList(8).ConfigList(13).IndataValue = ComboBox3.SelectedIndex + 1
                Case 1  '按周
                    ContrConfig.RWConfigList(8).ConfigList(14).IndataValue = ComboBox3.SelectedIndex
            End Select
            ContrConfig.RWConfigList(8).ConfigList(15).IndataValue = ComboBox4.SelectedIndex
            ContrConfig.RWConfigList(8).ConfigList(16).IndataValue = ComboBox5.SelectedIndex
            ContrConfig.RWConfigList(8).ConfigList(17).IndataValue = EditConfig_1.CValue
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub Add_Day()
        '添加日期'    
        ComboBox3.Items.Clear()
        ComboBox3.BeginUpdate()
        ' 31 entries, where index k-1 holds day k.
        For k As Byte = 1 To 31
            ComboBox3.Items.Add(CType(k, String) + StrList.DayHourMin(0))
        Next
        ' This is a default selection that ReadValue replaces during Load.
        ComboBox3.SelectedIndex = 0
        ComboBox3.EndUpdate()
    End Sub
    Private Sub Add_Hour()
        '添加时'    
        ComboBox4.Items.Clear()
        ComboBox4.BeginUpdate()
        For k As Byte = 0 To 23
            ComboBox4.Items.Add(CType(k, String) + StrList.DayHourMin(1))
        Next
        ComboBox4.SelectedIndex = 0
        ComboBox4.EndUpdate()
    End Sub
    Private Sub Add_Min()
        '添加分钟'    
        ComboBox5.Items.Clear()
        ComboBox5.BeginUpdate()
        For k As Byte = 0 To 59
            ComboBox5.Items.Add(CType(k, String) + StrList.DayHourMin(2))
        Next
        ComboBox5.SelectedIndex = 0
        ComboBox5.EndUpdate()
    End Sub
    Private Sub Add_Week()
        '添加周'    
        ComboBox3.Items.Clear()
        ComboBox3.Items.AddRange(StrList.WeekList)
        ComboBox3.SelectedIndex = 0
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The controls in Panel2 are usable only while CheckBox1 is checked.
        Panel2.Enabled = CheckBox1.Checked
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        '加载后才执行操作
        If frmLoad = False Then Exit Sub
        '初始化添加内容
        Select Case ComboBox2.SelectedIndex
            Case 0  '按日
                Add_Day()
                Panel5.Top = 66
            Case 1  '按周
                Add_Week()
                Panel5.Top = 66
            Case 2  '按日期
                Panel5.Top = ComboBox3.Top - 5
        End Select
    End Sub
End Class
