''' <summary>
''' Login before writing the configuration, clearing the event log and calibrating (MainWork steps
''' 7, 9 and 11) and before Options > 操作权限. The password is compared encoded as OperateSet stores
''' it, Hex(Asc(c) + 6) per character. The engineer password gives level 4; the technician password
''' gives 1, 2 or 3 for SysSetting.UserLimit 0 (configuration and calibration), 1 (configuration
''' only) or 2 (calibration only).
''' </summary>
Public Class InPW

    Private Sub InPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common.InitControlsName(Me.Name, Me)
        Me.Text = Label1.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Pw As String = ""
        Dim i As Integer
        For i = 1 To TextBox1.Text.Length
            Pw = Pw & Hex(Asc(Mid(TextBox1.Text, i, 1)) + 6)
        Next
        If Pw = SysSetting.EngineerPw Then
            OperatePower = 4
        ElseIf Pw = SysSetting.UserPw And SysSetting.UserLimit <= 2 Then
            OperatePower = SysSetting.UserLimit + 1
        Else
            ' OperatePower stays as it was; the dialog stays open for another try or Cancel.
            TextBox1.Text = ""
            MsgBox(Common.Info(ParaSet.info_Text.密码错误或无权操作), MsgBoxStyle.Critical, Common.Info(ParaSet.info_Text.错误))
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' The callers reuse the default instance, so the typed password is not left for the next
    ''' login.
    ''' </summary>
    Private Sub InPW_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TextBox1.Text = ""
    End Sub

End Class
