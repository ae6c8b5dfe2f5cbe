''' <summary>
''' A settings form that edits one block of controller configuration, entry 2 of
''' Define.ContrConfig.RWConfigList, through combo boxes, spinners and EditConfig controls.
''' ReadValue copies the stored IndataValue entries into the controls, and WriteValue copies them
''' back. Load calls ReadValue, FormClosed calls WriteValue, and EnabledChanged calls one or the
''' other depending on Define.ReadWriteFlag. Two checkboxes encode a success condition as a code in
''' successIndex; WriteValue stores it at entry 34 and selectCheck restores the boxes from that
''' entry. Change handlers show several values as a percentage of EditConfig_1 and the matching
''' r/min.
''' </summary>
Public Class Frm_Engine
    ''' <summary>
    ''' Success-condition code: 0 means only CheckBox2 is checked, 1 only CheckBox3, 2 both; it is
    ''' set only by SuccessCondition_CheckedChanged.
    ''' </summary>
    Private successIndex As Byte
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' True loads stored values into the controls, False saves the controls' values back.
        If Define.ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the APC715 controller shows the charge-source controls, and only then are entries
        ' 39 and 40 read into them.
        If Define.ContrConfig.Name = "APC715" Then
            CheckBox1.Visible = True
            Label6.Visible = True
            ComboBox3.Visible = True
            If ParaSet.StrList.ChargeSource IsNot Nothing Then
                ComboBox3.Items.AddRange(ParaSet.StrList.ChargeSource)
            End If
        Else
            CheckBox1.Visible = False
            Label6.Visible = False
            ComboBox3.Visible = False
        End If

        If ParaSet.StrList.EngineType IsNot Nothing Then
            ComboBox1.Items.AddRange(ParaSet.StrList.EngineType)
        End If
        If ParaSet.StrList.UloadIdleRunEnable IsNot Nothing Then
            ComboBox2.Items.AddRange(ParaSet.StrList.UloadIdleRunEnable)
        End If
        Call Common.SetCombobox_DroplistWidth(ComboBox1)
        ' The lists must be filled first so that ReadValue's stored indexes can be range-checked
        ' against the item counts.
        Call ReadValue()
    End Sub

    Private Sub ReadValue()
        Dim item As RWConfig = Define.ContrConfig.RWConfigList(2)
        CheckBox1.Checked = IIf(item.ConfigList(39).IndataValue = 0, False, True)
        If ComboBox1.Items.Count > 0 Then
            Dim index As Integer = item.ConfigList(0).IndataValue
            ' An out-of-range stored index falls back to the first item; for example, 7 with 3
            ' items selects 0.
            ComboBox1.SelectedIndex = If((index < 0 OrElse index >= ComboBox1.Items.Count), 0, index)
        End If
        NumericUpDown1.Value = item.ConfigList(1).IndataValue
        EditConfig_1.CValue = item.ConfigList(2).IndataValue
        EditConfig_2.CValue = item.ConfigList(3).IndataValue
        EditConfig_6.CValue = item.ConfigList(55).IndataValue
        If ComboBox2.Items.Count > 0 Then
            Dim index As Integer = item.ConfigList(54).IndataValue
            ComboBox2.SelectedIndex = If((index < 0 OrElse index >= ComboBox2.Items.Count), 0, index)
        End If
        If Define.ContrConfig.Name = "APC715" AndAlso ComboBox3.Items.Count > 0 Then
            Dim index As Integer = item.ConfigList(40).IndataValue
            ' Unlike the other lists, an out-of-range index leaves no selection; WriteValue then
            ' stores 0 for it.
            ComboBox3.SelectedIndex = If((index < 0 OrElse index >= ComboBox3.Items.Count), -1, index)    'set default:-1
        End If

        NumericUpDown2.Value = item.ConfigList(33).IndataValue
        EditConfig_4.CValue = item.ConfigList(36).IndataValue
        EditConfig_5.CValue = item.ConfigList(37).IndataValue
        item = Nothing
        ' Runs last because it rebuilds the checkbox state from entry 34, which is not touched
        ' above.
        Call selectCheck()
    End Sub
    Private Sub WriteValue()
        Dim item As RWConfig = Define.ContrConfig.RWConfigList(2)
        item.ConfigList(39).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        ' A missing selection (-1) or an index above 255 is stored as 0.
        item.ConfigList(0).IndataValue = If(ComboBox1.SelectedIndex >= 0 AndAlso ComboBox1.SelectedIndex <= &HFF, CByte(ComboBox1.SelectedIndex), 0)
        item.ConfigList(1).IndataValue = NumericUpDown1.Value
        item.ConfigList(2).IndataValue = EditConfig_1.CValue
        item.ConfigList(3).IndataValue = EditConfig_2.CValue
        item.ConfigList(55).IndataValue = EditConfig_6.CValue
        item.ConfigList(54).IndataValue = If(ComboBox2.SelectedIndex >= 0 AndAlso ComboBox2.SelectedIndex <= &HFF, CByte(ComboBox2.SelectedIndex), 0)
        If Define.ContrConfig.Name = "APC715" Then
            item.ConfigList(40).IndataValue = If(ComboBox3.SelectedIndex >= 0 AndAlso ComboBox3.SelectedIndex <= &HFF, CByte(ComboBox3.SelectedIndex), 0)
        End If

        item.ConfigList(33).IndataValue = NumericUpDown2.Value
        item.ConfigList(36).IndataValue = EditConfig_4.CValue
        item.ConfigList(37).IndataValue = EditConfig_5.CValue
        ' Persists the checkbox combination as its code; entry 34 is the value selectCheck reads
        ' back.
        item.ConfigList(34).IndataValue = If(successIndex >= 0 AndAlso successIndex <= &HFF, successIndex, 0)

        item = Nothing
    End Sub

    Private Sub selectCheck()
        ' Values other than 0 to 2 leave the checkboxes unchanged. Changing a box here raises
        ' CheckedChanged, which updates successIndex.
        Select Case Val(Define.ContrConfig.RWConfigList(2).ConfigList(34).IndataValue)
            Case 0
                CheckBox2.Checked = True
                CheckBox3.Checked = False
            Case 1
                CheckBox3.Checked = True
                CheckBox2.Checked = False
            Case 2
                CheckBox2.Checked = True
                CheckBox3.Checked = True
        End Select
        EditConfig_4.Enabled = CheckBox2.Checked
        EditConfig_5.Enabled = CheckBox3.Checked
    End Sub

    Private Sub SuccessCondition_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox2.CheckedChanged, CheckBox3.CheckedChanged

        ' At least one condition must stay selected, so clearing the last checked box checks it
        ' again; that re-check raises this handler once more.
        If CheckBox2.Checked = False And CheckBox3.Checked = False Then

            CType(sender, CheckBox).Checked = True

        End If
        If CheckBox2.Checked = True And CheckBox3.Checked = False Then
            successIndex = 0
        End If
        If CheckBox2.Checked = False And CheckBox3.Checked = True Then
            successIndex = 1
        End If
        If CheckBox2.Checked = True And CheckBox3.Checked = True Then
            successIndex = 2
        End If
        EditConfig_4.Enabled = CheckBox2.Checked
        EditConfig_5.Enabled = CheckBox3.Checked
    End Sub

    Private Sub EditConfig_4_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditConfig_4.CValueChange
        ' The r/min figure is a percentage of EditConfig_1; for example, 1500 and 80 show
        ' "80%(1200r/min)".
        EditConfig_4.CView = EditConfig_4.CValue & "%" & "(" & CLng(EditConfig_1.CValue * EditConfig_4.CValue / 100) & "r/min" & ")"
    End Sub
    Private Sub EditConfig_2_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = EditConfig_2.CValue & "%" & "(" & CLng(EditConfig_1.CValue * EditConfig_2.CValue / 100) & "r/min" & ")"
    End Sub
    Private Sub EditConfig_1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditConfig_1.CValueChange
        ' EditConfig_1 is the base speed for the other three displays, so each of them is
        ' recomputed here.
        EditConfig_4.CView = EditConfig_4.CValue & "%" & "(" & CLng(EditConfig_1.CValue * EditConfig_4.CValue / 100) & "r/min" & ")"
        EditConfig_2.CView = EditConfig_2.CValue & "%" & "(" & CLng(EditConfig_1.CValue * EditConfig_2.CValue / 100) & "r/min" & ")"
        EditConfig_6.CView = EditConfig_6.CValue & "%" & "(" & CLng(EditConfig_1.CValue * EditConfig_6.CValue / 100) & "r/min" & ")"

    End Sub

    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditConfig_6.CValueChange
        EditConfig_6.CView = EditConfig_6.CValue & "%" & "(" & CLng(EditConfig_1.CValue * EditConfig_6.CValue / 100) & "r/min" & ")"
    End Sub

End Class
