' Edits a user language file and uploads it to the instrument. Button1 loads a UTF-16 .lang file,
' one entry per line, into the editable grid column beside the matching line of the reference
' language. Button3 saves the edits to a chosen file. Button2 sends the text to the device and
' saves it back to the file that was opened. Define.ZK.LanguagePath, set when a file is opened,
' links the upload to that file, and Button2 stays disabled until a file has loaded.
Imports APC
Public Class Frm_Translate
    ''' <summary>
    ''' This is a relative subfolder, appended to the startup or current directory as the initial
    ''' folder for the file dialogs.
    ''' </summary>
    Dim FileDir As String               '//语言所在目录

    ''' <summary>
    ''' 窗体加载
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Translate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FileDir = "\Multilanguage"
        ' The Dictionary indexer throws if any of these keys is missing from the form's entry.
        Dim hs As Dictionary(Of String, String) = Define.ContrConfig.RXml.GetDictionary(Me.Name)
        Button1.Text = hs("Button1")
        Button2.Text = hs("Button2")
        Button3.Text = hs("Button3")
        Me.Column1.HeaderText = hs("ColHeaderText1")
        Dim ic As New DataGridViewImageColumn
        ic.Image = My.Resources.NEW0               '读取图片
        ic.Width = My.Resources.NEW0.Width + 10          '图片宽度
        ' Inserting at index 0 shifts the designer columns right. Index 1 is therefore the
        ' read-only reference text and index 2 is the editable translation, wherever 1 and 2 are
        ' used in this form.
        Me.DataGridView1.Columns.Insert(0, ic)            '在第一列插入一个ImageColumn
        Me.DataGridView1.RowHeadersDefaultCellStyle.Padding = _
        New Padding(Me.DataGridView1.RowHeadersWidth)

        Me.DataGridView1.Columns(1).ReadOnly = True            '英文列不可编辑
        Me.DataGridView1.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable   'no sort
        Me.DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridView1.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        ' This stays off until Button1 has filled both columns without error.
        Me.Button2.Enabled = False
    End Sub

    ''' <summary>
    ''' 填充其他语言
    ''' </summary>
    ''' <param name="filename"></param>
    ''' <param name="ColumnIndex"></param>
    ''' <remarks></remarks>
    Private Sub FillDataGridView(ByVal filename As String, ByVal ColumnIndex As Integer)
        Dim strbuf As String = ""
        Dim SubStr(21) As String
        Dim s As String = ""
        Dim index As Integer = 0
        Dim MyReader As System.IO.StreamReader
        ' This sits outside the Try, so a file that cannot be opened throws to the caller, where
        ' Button1 reports it.
        MyReader = My.Computer.FileSystem.OpenTextFileReader(filename, New System.Text.UnicodeEncoding())
        Try
            While MyReader.Peek >= 0
                strbuf = MyReader.ReadLine()
                '将相应语言显示到Datagridview控件上
                If Me.DataGridView1.RowCount <= index Then
                    Me.DataGridView1.RowCount = index + 1
                End If
                Me.DataGridView1.Item(ColumnIndex, index).Value = strbuf
                index += 1
            End While
        Catch ex As Exception
            MyReader.Close()
        Finally
            MyReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' 将编辑的语言（非中文或英文时，文件保存到文件中）
    ''' </summary>
    ''' <param name="filename"></param>
    ''' <remarks></remarks>
    Private Sub SaveOtherChange(ByVal filename As String)
        Dim s As String = ""
        Dim c As Char
        Dim MyWriter As System.IO.StreamWriter = Nothing
        Try
            ' The file is overwritten rather than appended, in UTF-16 to match FillDataGridView.
            MyWriter = My.Computer.FileSystem.OpenTextFileWriter(filename, False, New System.Text.UnicodeEncoding())
            Dim i As Integer
            For i = 0 To Me.DataGridView1.RowCount - 1
                ' An empty column 2 cell is written as an empty line.
                Dim Length As Integer = Len(Convert.ToString(Me.DataGridView1.Item(2, i).Value))   'add 2013.6.9
                Dim CharNumOfCurrLine As Integer = 0
                Dim j As Integer
                For j = 0 To Length - 1
                    c = Convert.ToString(Me.DataGridView1.Item(2, i).Value).Substring(j, 1)
                    ' A character counts as two width units when its Asc value is negative and its
                    ' Unicode value is above 256. Every other character counts as one.
                    If (Asc(c) < 0) And ((AscW(c) > 256)) Then
                        CharNumOfCurrLine += 2
                    Else
                        CharNumOfCurrLine += 1
                    End If
                    ' Lines are capped at 22 units. Twenty one-unit characters followed by a
                    ' two-unit one reach exactly 22, so the last character is kept. Twenty-one
                    ' one-unit characters followed by a two-unit one reach 23, so a space replaces
                    ' it.
                    If CharNumOfCurrLine < 22 Then
                        s += c
                    ElseIf CharNumOfCurrLine = 22 Then
                        s += c
                        Exit For
                    Else
                        s += " "
                        Exit For
                    End If
                Next
                ' Exactly one line is written per row, so line numbers stay aligned with the
                ' reference file.
                MyWriter.WriteLine(s)
                s = ""
            Next
            MyWriter.Close()
            ' Reloading column 2 from the saved file makes the grid show the trimmed text.
            FillDataGridView(filename, 2)
        Catch ex As Exception
            If MyWriter IsNot Nothing Then
                MyWriter.Close()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' 写语言
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Either communication error flag blocks the upload before any state is touched.
        If (APC.Common.ComData_Err) Or (APC.Common.Com_Err) Then                 '通讯不成功
            MsgBox(Common.Info(ParaSet.info_Text.未连接), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
            Exit Sub
        End If
        If (Define.ComStyle <> 0) Then                                   'USB
            MsgBox(Common.Info(ParaSet.info_Text.仅当端口通过USB连接时可用), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
            Exit Sub
        Else                         '只有USB写        
        End If
        ' The ZK accumulators are cleared before each upload. Only OtherStrWord is checked
        ' afterward, and if it is still empty no write commands are queued.
        Define.ProgressBar.Value = 0
        Define.ProgressBar.Visible = True
        Define.ZK.ByteNum = ""
        Define.ZK.ZK_Num_OHZ = 0
        Define.ZK.OtherStrWord = ""
        Define.ZK.MenuString = ""
        Define.ZK.OtherStrWordUcode = ""

        For i As Integer = 0 To Me.DataGridView1.RowCount - 1
            ' This reads each translation cell before SaveOtherChange trims it.
            RWWords.WriteZiKu(Convert.ToString(Me.DataGridView1.Item(2, i).Value), False)
        Next
        If Len(Define.ZK.OtherStrWord) = 0 Then
            '添加判断条件，如果没有选择语言种类，
            ' 则OtherStrWord为空，如果字库不要求擦除，在程序往下运行中会出现假死现象
        Else
            Define.ZK.LabelStrWord = ""
            ' Button2 is disabled while the queued flash clear, character write and string write
            ' are pending.
            Define.ZK.WritingLang = True
            Button2.Enabled = False
            Define.ComCmd.WriteClearFlash = True         '写语言要清Flash，写flash
            Define.ComCmd.WriteChars = True
            Define.ComCmd.WriteLangString = True
        End If
        ' This runs whether or not commands were queued, rewriting the opened file from the grid.
        SaveOtherChange(Define.ZK.LanguagePath)
    End Sub

    ''' <summary>
    ''' open file
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim fileopen As New OpenFileDialog
        Dim strbuf As String = ""
        Dim LangNum As UShort = 0
        Dim s As String = ""

        Try
            fileopen.Filter = "LanguageName.lang|*.lang;"
            fileopen.InitialDirectory = Application.StartupPath + FileDir
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        If (fileopen.ShowDialog(Me) = DialogResult.OK) Then
            Try
                Dim path As String = fileopen.FileName
                Define.ZK.LanguagePath = path                 '文件路径
                ' Clearing first makes both fills start at row 0.
                Me.DataGridView1.Rows.Clear()
                ' The reference column comes from Chinese.lang for 0, ChineseTW.lang for 2, and
                ' English.lang otherwise.
                Select Case Define.SysSetting.Language
                    Case 0                 '中文  0 is chinese,1 is english
                        FillDataGridView(Application.StartupPath + "\Chinese.lang", 1)
                    Case 2                     '繁体
                        FillDataGridView(Application.StartupPath + "\ChineseTW.lang", 1)
                    Case Else
                        FillDataGridView(Application.StartupPath + "\English.lang", 1)
                End Select
                FillDataGridView(path, 2)
                ' The header shows the file name without its folder and with ".lang" removed, so
                ' "...\French.lang" becomes "French".
                Define.ZK.LanguageNameStr = fileopen.FileName.Substring(fileopen.FileName.LastIndexOf("\") + 1).Replace(".lang", "")
                Me.Column2.HeaderText = Define.ZK.LanguageNameStr
                FileClose(LangNum)
                Me.Button2.Enabled = True
            Catch
                ' On any failure, LanguagePath keeps the new path while the upload button is
                ' disabled.
                MsgBox(Common.Info(ParaSet.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
                FileClose(LangNum)
                Me.Button2.Enabled = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' save to file
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim filesave As New SaveFileDialog
        Dim strbuf As String = ""
        Dim LangNum As UShort = 0
        Dim s As String = ""
        Try
            filesave.Filter = "LanguageName.lang|*.lang"
            ' This starts from the current directory, while Button1 starts from the startup path.
            filesave.InitialDirectory = System.IO.Directory.GetCurrentDirectory + FileDir
            filesave.OverwritePrompt = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        If (filesave.ShowDialog(Me) = DialogResult.OK) Then
            SaveOtherChange(filesave.FileName)
        End If
    End Sub
End Class
