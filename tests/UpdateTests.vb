''' <summary>
''' Job 2: Help > 检测更新 against the update server stand-in (stubs/update served over HTTPS on localhost).
''' </summary>
<Collection("Simulator")>
Public Class UpdateTests

    ''' <summary>
    ''' The flag and the URL must be set before the dialog is built, because the asserts read its
    ''' results right after Show returns.
    ''' </summary>
    Private Shared Function Check(ByVal xmlUrl As String) As Frm_UpDate
        NorleNix.My.Settings.更新文件地址 = xmlUrl
        Click_OnLineUpdate = True
        Dim dlg As New Frm_UpDate
        dlg.Show()
        Return dlg
    End Function

    <Fact>
    Public Sub ReportsTheNewerVersionAndAMissingFile()
        Dim server As Process = Process.Start(New ProcessStartInfo("python3", """" & Path.Combine(Simulator.Root, "stubs", "update_server.py") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim address As String = NorleNix.My.Settings.更新文件地址
        Try
            ' Blocks until the server prints its first line, so the check never runs before it
            ' listens.
            server.StandardOutput.ReadLine()
            Ui.Main()
            ' Language 0 makes the dialog's labels use the Chinese texts asserted below.
            SysSetting.Language = 0
            Dim dlg As Frm_UpDate = Check(address)
            Assert.Contains("最新版本:V1.0.1.0", dlg.Label1.Text)
            Assert.True(dlg.Button1.Enabled)
            Assert.True(dlg.TreeView1.Nodes.Count > 0)
            dlg.Close()

            ' The same server is used but the file is absent, which gives the not-uploaded message
            ' and a disabled download button.
            dlg = Check(address.Replace("APC.xml", "missing.xml"))
            Assert.Equal(Common.Info(ParaSet.info_Text.该型号控制器的测试软件尚未上传), dlg.Label1.Text)
            Assert.False(dlg.Button1.Enabled)
            dlg.Close()
        Finally
            ' Restores the URL and the flag so that later tests see the normal update behaviour.
            If Not server.HasExited Then server.Kill()
            NorleNix.My.Settings.更新文件地址 = address
            Click_OnLineUpdate = False
        End Try
    End Sub
End Class
