''' <summary>
''' The form ties a checkbox, an action-type combo and sixteen pairs of port combos to entry 17 of
''' ContrConfig.RWConfigList. It stores each control's state there as a number. On load the combo
''' item lists are filled first, then values are read into the controls; closing the form writes
''' them back. When the form's Enabled state changes, it reads or writes depending on the shared
''' ReadWriteFlag. ReadFailed, set by a failed read, stops WriteValue so controls that were only
''' partly loaded do not overwrite stored values.
''' </summary>
Public Class Frm_ExpOutput
    ''' <summary>
    ''' Reset at the start of each read and set to True only when that read throws; WriteValue
    ''' checks it.
    ''' </summary>
    Private ReadFailed As Boolean
    Dim combsOutput() As ComboBox
    Dim combsAV() As ComboBox
    Dim txtBZ() As TextBox

    Private Sub Frm_Out_Relay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag Then ReadValue() Else WriteValue()
    End Sub

    Private Sub Frm_Out_Relay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Out_Relay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitValue()
        ReadValue()
    End Sub
    Private Sub InitValue()
        ' Position i in both arrays is output port i+1, so combsAV(i) and combsOutput(i) must stay
        ' paired in this order, which does not follow the control numbering.
        combsAV = New ComboBox() {ComboBox1, ComboBox3, ComboBox5, ComboBox7, ComboBox9, ComboBox11, ComboBox19, ComboBox22, ComboBox15, ComboBox13, ComboBox21, ComboBox18, ComboBox25, ComboBox16, ComboBox26, ComboBox30}
        combsOutput = New ComboBox() {ComboBox2, ComboBox4, ComboBox6, ComboBox8, ComboBox10, ComboBox12, ComboBox20, ComboBox23, ComboBox32, ComboBox14, ComboBox29, ComboBox24, ComboBox28, ComboBox17, ComboBox27, ComboBox31}

        ComboBox41.Items.AddRange(ParaSet.StrList.ActionType)
        For Each comb As ComboBox In combsAV
            comb.Items.AddRange(ParaSet.StrList.OutputAV)
            SetCombobox_DroplistWidth(comb)
        Next
        For Each comb As ComboBox In combsOutput
            comb.Items.AddRange(ParaSet.StrList.Output)
            SetCombobox_DroplistWidth(comb)
        Next

    End Sub
    Private Sub ReadValue()
        ReadFailed = False
        Try
            ' Entry 0 is the enable flag: only 1 checks the box. Setting Checked raises
            ' CheckedChanged, which toggles GroupBox1.
            Me.CheckBox1.Checked = IIf(ContrConfig.RWConfigList(17).ConfigList(0).IndataValue = 1, True, False)
            ComboBox41.SelectedIndex = ContrConfig.RWConfigList(17).ConfigList(1).IndataValue
            Dim ItemIndex As UInt16
            For i As Byte = 0 To 15
                ' Each port's entry index comes from parsing a Config_ExpOutput member name built
                ' around the port number i+1; a name with no matching member throws into the
                ' catch.
                ItemIndex = CInt([Enum].Parse(GetType(Config_ExpOutput), "开关量输出口" & (i + 1) & "设置"))
                ' A stored value outside the combo's item range makes SelectedIndex throw, ending
                ' the read with ReadFailed set.
                combsOutput(i).SelectedIndex = ContrConfig.RWConfigList(17).ConfigList(ItemIndex).IndataValue
            Next
            For i As Byte = 0 To 15
                ItemIndex = CInt([Enum].Parse(GetType(Config_ExpOutput), "开关量输出口" & (i + 1) & "有效类型"))
                combsAV(i).SelectedIndex = ContrConfig.RWConfigList(17).ConfigList(ItemIndex).IndataValue
            Next
        Catch ex As Exception
            ReadFailed = True
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        If ReadFailed Then Exit Sub
        Dim ItemIndex As UInt16
        Try
            ContrConfig.RWConfigList(17).ConfigList(0).IndataValue = CType(IIf(Me.CheckBox1.Checked, 1, 0), UShort)
            ' An unselected combo has SelectedIndex -1, which cannot convert to UShort. The
            ' conversion throws, so entries assigned earlier stay written while the rest are
            ' skipped.
            ContrConfig.RWConfigList(17).ConfigList(1).IndataValue = CType(ComboBox41.SelectedIndex, UShort)
            For i As Byte = 0 To 15
                ItemIndex = CInt([Enum].Parse(GetType(Config_ExpOutput), "开关量输出口" & (i + 1) & "设置"))
                ContrConfig.RWConfigList(17).ConfigList(ItemIndex).IndataValue = CType(combsOutput(i).SelectedIndex, UShort)
            Next
            For i As Byte = 0 To 15
                ItemIndex = CInt([Enum].Parse(GetType(Config_ExpOutput), "开关量输出口" & (i + 1) & "有效类型"))
                ContrConfig.RWConfigList(17).ConfigList(ItemIndex).IndataValue = CType(combsAV(i).SelectedIndex, UShort)
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Port settings can be edited only while the enable box is checked.
        Me.GroupBox1.Enabled = Me.CheckBox1.Checked
    End Sub
End Class
