Imports System.Data.OleDb
Imports AxTeeChart
Imports APC.Common
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub 语言包ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 语言包ToolStripMenuItem.Click
        fr = New APC715N.Frm_WriteLanguage
        If fr Is Nothing Then Exit Sub
        fr.AutoScroll = True
        fr.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        ' MdiParent throws unless this form is an MDI container; it is set before Show so the
        ' editor opens inside it.
        fr.MdiParent = Me
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
        ' Clearing the selection lets the same tree node be picked again and still raise selection
        ' events.
        Me.TreeView1.SelectedNode = Nothing
    End Sub

    ''' <summary>
    ''' The user strings in DisplayString order, one "name=value" entry each, for the file's ConfigNames.
    ''' </summary>
    Private Function ConfigNames() As String()
        Dim names As String() = [Enum].GetNames(GetType(DisplayString))
        ' The upper bound Length - 2 gives Length - 1 entries, so the last DisplayString name is
        ' left out: five names give four entries. Each of the other names must be a field of
        ' Define._Config_string, or GetField returns Nothing and the line below throws.
        Dim arr(names.Length - 2) As String
        For k As Integer = 0 To arr.Length - 1
            arr(k) = names(k) & "=" & GetType(Define._Config_string).GetField(names(k)).GetValue(Config_string)
        Next
        Return arr
    End Function

    Private Sub OpenToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripButton.Click, OpenToolStripMenuItem.Click
        Dim dlg As New OpenFileDialog With {.Filter = "XML|*.xml"}
        If dlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim names As String() = ConfigNames()
        Try
            ' A False result or an exception both exit before Config_string is touched, so a
            ' failed load leaves the strings as they were. The loop below copies names(k) into the
            ' fields as the array stands after this call.
            If Not ContrConfig.LoadConfigs(dlg.FileName, names) Then
                MsgBox(Common.Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(info_Text.错误))
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(Common.Info(info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Common.Info(info_Text.错误))
            Exit Sub
        End Try
        ' If _Config_string is a structure, SetValue on Config_string itself would change only a
        ' temporary copy, so the fields are set on this boxed copy, which is then assigned back.
        Dim cs As Object = Config_string
        For k As Integer = 0 To names.Length - 1
            ' Enum.GetName needs the DisplayString values to run 0, 1, 2… in order. A missing
            ' value gives Nothing and GetField then fails.
            GetType(Define._Config_string).GetField([Enum].GetName(GetType(DisplayString), k)).SetValue(cs, names(k))
        Next
        Config_string = cs
        ToolStripTextBox4.Text = dlg.FileName
        ConfigFileToolStrip.Visible = True
        ToolStripTextBox4.Visible = True
        ' Disabling and re-enabling fr raises the open page's EnabledChanged. With ReadWriteFlag
        ' True, the page fills its controls from the configuration just loaded.
        ReadWriteFlag = True
        fr.Enabled = False
        fr.Enabled = True
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveToolStripButton.Click, SaveToolStripMenuItem.Click, SaveAsToolStripMenuItem.Click
        Dim fileName As String = ToolStripTextBox4.Text
        ' Save writes to the file named in the tool strip. An empty name, or Save As, asks for a
        ' file first, and a cancelled dialog saves nothing.
        If fileName = "" Or sender Is SaveAsToolStripMenuItem Then
            Dim dlg As New SaveFileDialog With {.Filter = "XML|*.xml"}
            If dlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            fileName = dlg.FileName
        End If
        ' The open page hands its controls to the configuration first, as a write does.
        ReadWriteFlag = False
        fr.Enabled = False
        fr.Enabled = True
        ' Only a successful save makes the chosen file current, so a later plain Save goes to the
        ' same file.
        If ContrConfig.SaveConfigs(fileName, ConfigNames()) Then
            ToolStripTextBox4.Text = fileName
            ConfigFileToolStrip.Visible = True
            ToolStripTextBox4.Visible = True
            MsgBox(Common.Info(info_Text.文件保存成功), MsgBoxStyle.Information, Common.Info(info_Text.提示))
        End If
    End Sub

    Private Sub WriteToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WriteToolStripButton.Click, WriteToolStripMenuItem.Click
        ' Only OK raises the two WConfig flags. This handler does nothing more, so the write
        ' itself is not done here.
        If MsgBox(Common.Info(info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd.WConfig = True
            APC.Common.ComCmd.WConfig = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' CancelFlag is only ever set to True here, and only after the user confirms.
        If MsgBox(Common.Info(info_Text.确定要取消), MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, Common.Info(info_Text.提示)) = MsgBoxResult.Ok Then CancelFlag = True
    End Sub

    Private Sub ModelItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles APC715ToolStripMenuItem.Click, APC716ToolStripMenuItem.Click, APC615ToolStripMenuItem.Click, APC715NToolStripMenuItem.Click, APC1700ToolStripMenuItem.Click, _
        APC715ToolStripMenuItem1.Click, APC716ToolStripMenuItem1.Click, APC615ToolStripMenuItem1.Click, APC715NToolStripMenuItem1.Click, APC1700ToolStripMenuItem1.Click
        Dim models As ToolStripMenuItem() = {APC715ToolStripMenuItem, APC716ToolStripMenuItem, APC615ToolStripMenuItem, APC715NToolStripMenuItem, APC1700ToolStripMenuItem}
        For Each item As ToolStripMenuItem In models
            ' Matching is by Text, so a click on either menu copy of a model checks that model's
            ' entry in the first menu.
            item.Checked = (item.Text = CType(sender, ToolStripMenuItem).Text)
        Next
        NewToolStripSplitButton_ButtonClick(sender, e)
        ' A cancelled New leaves the model as it was.
        For Each item As ToolStripMenuItem In models
            item.Checked = (item.Text = ContrConfig.Name)
        Next
    End Sub

    Private Sub LanguageItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChineseToolStripMenuItem.Click, EnglishToolStripMenuItem.Click, ChineseTWToolStripMenuItem.Click
        If sender Is ChineseToolStripMenuItem Then
            SysSetting.Language = LanguageType.简体中文
        ElseIf sender Is EnglishToolStripMenuItem Then
            SysSetting.Language = LanguageType.英文
        Else
            SysSetting.Language = LanguageType.繁体中文
        End If
        ' The assignment converts by number, so LanguageType and APC.Common._Language must list
        ' the languages in the same order. The TCP/IP address position reads the APC.Common copy.
        APC.Common.Language = SysSetting.Language
        ' This rebuilds the configuration, the three controller objects and the tree for the
        ' current model. With FirstFrmFlag False, an APC715 or APC716 page is reopened by
        ' selecting the third node.
        ChangeLanguage(ContrConfig.Name, False, True)
    End Sub

    Private Sub LimitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LimitToolStripMenuItem.Click
        If OperatePower = 0 Then InPW.ShowDialog()
        ' When the password dialog leaves OperatePower at 0, the settings dialog does not open.
        If OperatePower <> 0 Then OperateSet.ShowDialog()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        Frm_About.ShowDialog()
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateToolStripMenuItem.Click
        ' The flag is raised before the dialog opens, so it is already set while the update form
        ' runs.
        Click_OnLineUpdate = True
        Frm_UpDate.ShowDialog()
    End Sub

    Private Sub PortToolStripMenuItem_DropDownItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles PortToolStripMenuItem.DropDownItemClicked
        ' Setting SelectedItem to a different entry raises SelectedIndexChanged. Its handler
        ' chooses USB, TCP/IP or serial and opens the link. Text not in the list leaves the
        ' selection unchanged.
        ToolStripSplitButton1.SelectedItem = e.ClickedItem.Text
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' Val reads the leading number of the item text, so "9600" gives 9600.
        SysSetting.BaudRate = Val(ToolStripComboBox1.SelectedItem)
    End Sub

    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        ' 0 none, 1 odd, 2 even, as System.IO.Ports.Parity numbers them.
        SysSetting.CheckBit = ToolStripComboBox2.SelectedIndex
    End Sub

    Private Sub ToolStripComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripComboBox3.SelectedIndexChanged
        ' StopBit is 1-based, so the first item gives 1. ChangeLanguage selects index StopBit - 1
        ' to restore it.
        SysSetting.StopBit = ToolStripComboBox3.SelectedIndex + 1
    End Sub

    Private Sub ToolStripTextBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripTextBox3.SelectedIndexChanged
        SysSetting.ModAddr = ToolStripTextBox3.SelectedItem
        ' The module address is kept in two places, the saved settings and APC.Common, and both
        ' are set together.
        APC.Common.ModAddr = SysSetting.ModAddr
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintToolStripMenuItem.Click
        ' The bitmap is the size of the page, so a page larger than the printable area is clipped.
        ' Only one sheet is printed, because HasMorePages is never set.
        Dim bmp As New Bitmap(fr.Width, fr.Height)
        ' The page as shown on screen: Mono's DrawToBitmap paints the form without its controls.
        Graphics.FromImage(bmp).CopyFromScreen(fr.Parent.PointToScreen(fr.Location), Point.Empty, bmp.Size)
        Dim doc As New Printing.PrintDocument
        ' The image is drawn unscaled at the top-left corner of the margins.
        AddHandler doc.PrintPage, Sub(s As Object, pe As Printing.PrintPageEventArgs) pe.Graphics.DrawImage(bmp, pe.MarginBounds.Location)
        Try
            doc.Print()
            MsgBox(Common.Info(info_Text.打印完毕), MsgBoxStyle.Information, Common.Info(info_Text.提示))
        Catch ex As Exception
            MsgBox(Common.Info(info_Text.打印发生错误), MsgBoxStyle.Exclamation, Common.Info(info_Text.错误))
        End Try
    End Sub

    Private Sub Splitter1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Splitter1.MouseEnter
        Panel1.Visible = True
    End Sub

    ' Mono only: ShowDialog (message boxes too) disables and re-enables every open form, which fires the
    ' open page's EnabledChanged; with ReadWriteFlag still True from a read it reloads the page over the edits.
    Private Sub FrmMain_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        ReadWriteFlag = False
    End Sub

    Private Sub ToolsMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolsMenu.Click
        APC.Common.ComCmd.ReadPLCDebugData = True
        ' The test form is reused while it is open. Once it is closed and disposed, a new one is
        ' made with the menu's caption.
        If APC.Common.TestFrm Is Nothing OrElse APC.Common.TestFrm.IsDisposed Then APC.Common.TestFrm = New Form With {.Text = ToolsMenu.Text}
        APC.Common.TestFrm.Show()
    End Sub
End Class
