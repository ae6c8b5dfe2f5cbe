''' <summary>
''' Shows an about box with the model name and the application version. Captions come from
''' Common.InitControlsName for models APC715 and APC716, and from the built-in strings in
''' Linguister for any other model. The window title is then copied from the group box caption, so
''' it follows whichever language was applied. Closing the form by any route sets FrmMain.Enabled
''' back to True.
''' </summary>
Public Class Frm_About
   
    Private Sub Frm_About_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmMain.Enabled = True
    End Sub

    Private Sub Frm_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Define.SysSetting.ModName = "APC715" Or Define.SysSetting.ModName = "APC716" Then
            Common.InitControlsName(Me.Name, Me)
        Else
            Linguister()
        End If
        ' This must run after localization, because the title is taken from the group caption that
        ' has already been translated.
        Me.Text = Me.GroupBox1.Text
        Me.LblV_1.Text = Define.SysSetting.ModName
        Me.LblV_3.Text = Application.ProductVersion
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        ' Close already raises FormClosing, which does the same thing, so FrmMain is re-enabled on
        ' either path.
        FrmMain.Enabled = True
    End Sub

    ''' <summary>
    ''' Linguister
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Linguister()
        ' Language 2 selects Traditional Chinese, and any value other than 0 or 2 falls back to
        ' English.
        If Define.SysSetting.Language = 0 Then                     '中文  0 is chinese,1 is english
            Me.GroupBox1.Text = "关于"
            Me.LblC_1.Text = "产品名称"
            Me.LblC_2.Text = "版权保留"
            Me.LblC_3.Text = "版本"
            Me.LblC_4.Text = "公司名称"
            Me.LblV_4.Text = "样例仪器厂"
            Me.Button1.Text = "确定"
        ElseIf Define.SysSetting.Language = 2 Then                 '繁体
            Me.GroupBox1.Text = "關于"
            Me.LblC_1.Text = "産品名稱"
            Me.LblC_2.Text = "版權保留"
            Me.LblC_3.Text = "版本"
            Me.LblC_4.Text = "公司名稱"
            Me.LblV_4.Text = "樣例儀器廠"
            Me.Button1.Text = "確定"
        Else
            Me.GroupBox1.Text = "About"                              'else is english
            Me.LblC_1.Text = "ProductName"
            Me.LblC_2.Text = "CopyRight Reserve"
            Me.LblC_3.Text = "Version"
            Me.LblC_4.Text = "CompanyName"
            Me.LblV_4.Text = "EXAMPLE INSTRUMENTS INC."
            Me.Button1.Text = "Ok"
        End If
    End Sub
End Class
