Imports APC


''' <summary>
''' 操作设置
''' </summary>
''' <remarks></remarks>
Public Class OperateSet

    ''' <summary>
    ''' Validates and saves the password and permission settings, then copies them to APC.Common so
    ''' the rest of the program sees the new values. A mismatch in either password pair clears both
    ''' boxes of that pair and returns before anything is stored.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Dim i As Integer

        If CheckBox3.Checked = True Then
            If MaskedTextBox1.Text <> MaskedTextBox2.Text Then

                MaskedTextBox1.Text = ""
                MaskedTextBox2.Text = ""
                MsgBox(Common.Info(ParaSet.info_Text.密码输入不一致), MsgBoxStyle.Critical, Common.Info(ParaSet.info_Text.错误))
                Return
            End If
        End If

        If CheckBox4.Checked = True Then
            If MaskedTextBox3.Text <> MaskedTextBox4.Text Then

                MaskedTextBox3.Text = ""
                MaskedTextBox4.Text = ""
                MsgBox(Common.Info(ParaSet.info_Text.密码输入不一致), MsgBoxStyle.Critical, Common.Info(ParaSet.info_Text.错误))
                Return
            End If
        End If

        ' Power level 3 or lower can only change the technician password. Load forces CheckBox3 on
        ' for this case, so the match check above has already run. An empty box stores an empty
        ' UserPw.
        If Define.OperatePower <= 3 Then
            Define.SysSetting.UserPw = ""
            For i = 1 To MaskedTextBox2.Text.Length
                ' Each character is stored as the hex of its character code plus 6, so "a" (97)
                ' becomes 103, written "67", and "ab" becomes "6768".
                Define.SysSetting.UserPw = Define.SysSetting.UserPw & Hex(Asc(Mid(MaskedTextBox2.Text, i, 1)) + 6)
            Next

        ElseIf (Define.OperatePower = 4 Or Define.OperatePower = 5) Then
            If CheckBox3.Checked = True Then
                Define.SysSetting.UserPw = ""
                For i = 1 To MaskedTextBox2.Text.Length
                    Define.SysSetting.UserPw = Define.SysSetting.UserPw & Hex(Asc(Mid(MaskedTextBox2.Text, i, 1)) + 6)
                Next
            End If

            If CheckBox4.Checked = True Then
                Define.SysSetting.EngineerPw = ""
                For i = 1 To MaskedTextBox4.Text.Length
                    Define.SysSetting.EngineerPw = Define.SysSetting.EngineerPw & Hex(Asc(Mid(MaskedTextBox4.Text, i, 1)) + 6)
                Next
            End If

            ' UserLimit is 0 when both are ticked, 1 for only CheckBox1 and 2 for only CheckBox2.
            ' The CheckBox1 and CheckBox2 handlers keep at least one ticked, so a fourth case
            ' cannot be reached through the form.
            If CheckBox1.Checked And CheckBox2.Checked Then
                Define.SysSetting.UserLimit = 0
            ElseIf CheckBox1.Checked Then
                Define.SysSetting.UserLimit = 1
            ElseIf CheckBox2.Checked Then
                Define.SysSetting.UserLimit = 2
            End If
        End If

        ' This runs for every level, so values that were not edited are copied back unchanged.
        APC.Common.EngineerPw = Define.SysSetting.EngineerPw
        APC.Common.UserPw = Define.SysSetting.UserPw
        APC.Common.UserLimit = Define.SysSetting.UserLimit
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the technician password boxes only while their change option is ticked.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel1.Visible = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel2.Visible = CheckBox4.Checked
    End Sub

    ''' <summary>
    ''' Resets the form each time it opens. It picks the text source by model name, clears all
    ''' password boxes, sets what is visible for the current power level, and ticks the permission
    ''' boxes to match the stored UserLimit.
    ''' </summary>
    Private Sub OperateSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Define.SysSetting.ModName = "APC715" Or Define.SysSetting.ModName = "APC716" Then
            Common.InitControlsName(Me.Name, Me)
        Else
            Linguister()
        End If
        ' The window title comes from the header label, so it must be set after the control texts
        ' are loaded.
        Me.Text = LblHeader.Text
        MaskedTextBox1.Text = ""
        MaskedTextBox2.Text = ""
        MaskedTextBox3.Text = ""
        MaskedTextBox4.Text = ""
        ' Unticking these fires their CheckedChanged handlers, which hide both password panels.
        CheckBox3.Checked = False
        CheckBox4.Checked = False

        If Define.OperatePower <= 3 Then
            GroupBox2.Visible = False
            CheckBox1.Visible = False
            CheckBox2.Visible = False
            CheckBox3.Visible = False
            CheckBox4.Visible = False
            ' Low power levels see only the technician password boxes, already opened. The option
            ' to close them is hidden, so OK always checks that the two entries match.
            CheckBox3.Checked = True
            Panel1.Visible = True
        Else
            GroupBox2.Visible = True
            CheckBox1.Visible = True
            CheckBox2.Visible = True
            CheckBox3.Visible = True
            CheckBox4.Visible = True
            Panel1.Visible = False
            Panel2.Visible = False
        End If

        If Define.SysSetting.UserLimit = 0 Then
            CheckBox1.Checked = True
            CheckBox2.Checked = True
        ElseIf Define.SysSetting.UserLimit = 1 Then
            CheckBox1.Checked = True
            CheckBox2.Checked = False
        ElseIf Define.SysSetting.UserLimit = 2 Then
            CheckBox2.Checked = True
            CheckBox1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' If the user unticks CheckBox1 while CheckBox2 is also unticked, CheckBox1 ticks itself
    ''' again. This keeps at least one permission selected.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox2.Checked = False Then
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the CheckBox1 rule: CheckBox2 cannot be left unticked while CheckBox1 is also
    ''' unticked.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox1.Checked = False Then
            CheckBox2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the control texts for the current language. Any language other than the two Chinese
    ''' values falls back to English.
    ''' </summary>
    Private Sub Linguister()
        If APC.Common.Language = APC.Common._Language.简体中文 Then '简体中文
            Me.LblHeader.Text = "修改密码"
            Me.GroupBox1.Text = "技术员"
            Me.CheckBox3.Text = "修改密码"
            Me.Label3.Text = "新密码"
            Me.Label4.Text = "再次输入密码"
            Me.CheckBox1.Text = "模块配置"
            Me.CheckBox2.Text = "模块校准"
            Me.GroupBox2.Text = "工程师"
            Me.CheckBox4.Text = "修改密码"
            Me.Label5.Text = "新密码"
            Me.Label6.Text = "再次输入密码"
            Me.OK_Button.Text = "确定"
            Me.Cancel_Button.Text = "取消"
        ElseIf APC.Common.Language = APC.Common._Language.繁體中文 Then '繁体中文
            Me.LblHeader.Text = "修改密碼"
            Me.GroupBox1.Text = "技術員"
            Me.CheckBox3.Text = "修改密碼"
            Me.Label3.Text = "新密碼"
            Me.Label4.Text = "再次輸入密碼"
            Me.CheckBox1.Text = "模塊配置"
            Me.CheckBox2.Text = "模塊校準"
            Me.GroupBox2.Text = "工程師"
            Me.CheckBox4.Text = "修改密碼"
            Me.Label5.Text = "新密碼"
            Me.Label6.Text = "再次輸入密碼"
            Me.OK_Button.Text = "確定"
            Me.Cancel_Button.Text = "取消"
        Else
            Me.LblHeader.Text = "Change Password"
            Me.GroupBox1.Text = "Technician"
            Me.CheckBox3.Text = "Change Password"
            Me.Label3.Text = "New Password"
            Me.Label4.Text = "Input Again"
            Me.CheckBox1.Text = "Module Config"
            Me.CheckBox2.Text = "Module Calibrate"
            Me.GroupBox2.Text = "Engineer"
            Me.CheckBox4.Text = "Change Password"
            Me.Label5.Text = "New Password"
            Me.Label6.Text = "Input Again"
            Me.OK_Button.Text = "Ok"
            Me.Cancel_Button.Text = "Cancel"
        End If
    End Sub
End Class
