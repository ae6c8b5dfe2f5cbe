Imports System.IO
Imports System.Xml
Imports System.Text.Encoding
Imports System.Text.RegularExpressions
Imports System.Net

Partial Public Class Frm_UpDate

#Region "定义部分"
    ''' <summary>
    ''' Result codes of ReadInformation. When Click_OnLineUpdate is False, CheckForUpdate answers
    ''' any non-OK code by showing FrmMain and closing. Otherwise it shows a message for the code
    ''' and disables Button1.
    ''' </summary>
    Public Enum ReturnInfo
        OK = 0
        网络连接失败 = 1
        软件还未上传 = 2
        文件格式错误 = 3
        网络连接超时 = 4
    End Enum

    ''' <summary>
    ''' Settings are read once, when the form instance is built, so changing them later does not
    ''' affect an open instance.
    ''' </summary>
    Dim httpURL_XML As String = My.Settings.更新文件地址
    Dim httpURL_Exe As String = My.Settings.下载地址 + "APC"

    ''' <summary>
    ''' ReadInformation pings this host with a 1000 ms limit before sending the HTTP request. A
    ''' failed ping returns 网络连接失败 and no request is sent.
    ''' </summary>
    Dim httpIP_Ping As String = My.Settings.网络检测地址

    ''实例化一个xml文档对象
    Dim xmlDoc As New XmlDocument
    ''实例化一个节点对象
    Dim xmlNode As XmlNode
    Dim Net_Info As ReturnInfo
    ''' <summary>
    ''' ReadInformation sets this from the VersionNumber node with spaces removed. It is only
    ''' reliable after that call returned ReturnInfo.OK.
    ''' </summary>
    Dim NetVersion As String
    Dim ExitErr As Boolean = False

    ''' <summary>
    ''' The function header comment gives ChkVersionType's codes 0 to 3 in the same order as these
    ''' messages.
    ''' </summary>
    Public ChkType_Result() As String = {"有最新版本是否更新?", _
                                         "您的测试软件已经是最新版本!", _
                                         "您的版本号有误，请通知厂商！", _
                                         "版本号有误，请通知厂商！"}
#End Region

#Region "语言"
    Private Sub Linguister()
        ' Language 0 selects Simplified Chinese text, 2 selects Traditional, and any other value
        ' falls back to English. Button2 reads as a cancel when Click_OnLineUpdate is True and as
        ' a postpone otherwise.
        If SysSetting.Language = 0 Then
            Button1.Text = "升级"
            If Click_OnLineUpdate Then
                Button2.Text = "取消"
            Else
                Button2.Text = "暂不升级"
            End If

            CheckBox1.Text = "以后不再提醒"
            Me.Text = "检测更新"
        ElseIf SysSetting.Language = 2 Then
            Button1.Text = "升級"
            If Click_OnLineUpdate Then
                Button2.Text = "取消"
            Else
                Button2.Text = "暫不升級"
            End If

            CheckBox1.Text = "以後不再提醒"
            Me.Text = "檢測更新"
        Else
            Button1.Text = "Upgrade"
            If Click_OnLineUpdate Then
                Button2.Text = "Cancel"
            Else
                Button2.Text = "Later"
            End If

            CheckBox1.Text = "Don't remind anymore."
            Me.Text = "Check for Updates"
        End If
    End Sub
#End Region

    Private Sub UpDate_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Adding LinkLabel1 to PictureBox1's Controls makes the picture box its parent. The label
        ' then draws over the image, and its Location is measured from the picture box.
        PictureBox1.Controls.Add(LinkLabel1)
        If (Click_OnLineUpdate = False) Then
            ReadConfig()
        End If
        Linguister()
        ' CheckForUpdate may close this form while Load is still running, and it shows FrmMain in
        ' those cases.
        CheckForUpdate()
    End Sub

#Region "开始按钮"
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If (Click_OnLineUpdate = False) Then
            ' Process.Start with an address hands it to the shell, so the system's default handler
            ' opens the download.
            Process.Start(httpURL_Exe + NetVersion + ".rar")
        Else
            Process.Start(httpURL_Exe + NetVersion + ".rar")
        End If

        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If (Click_OnLineUpdate = False) Then
            ' When Click_OnLineUpdate is False, FrmMain has not been shown yet, so postponing must
            ' show it before this form closes.
            FrmMain.Show()
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub
#End Region

#Region "关于更新"

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The checkbox is the inverse of SysSetting.StartUpdate. CheckForUpdate also sets Checked,
        ' which fires this handler and writes back the same value.
        If CheckBox1.Checked Then
            SysSetting.StartUpdate = False
        Else
            SysSetting.StartUpdate = True
        End If
        My.Settings.启动时检测更新 = SysSetting.StartUpdate
    End Sub

    Private Sub CheckForUpdate()
        ' Application.ProductVersion has the form "a.b.c.d". It only passes ChkVersionType when
        ' each part is a single digit.
        Dim LocalVersion As String = Application.ProductVersion.ToString
        ' When Click_OnLineUpdate is False, the dialog stays open only when the server version is
        ' newer (code 0). Every other outcome shows FrmMain and closes without a message.
        If (False = Click_OnLineUpdate) Then
            If False = SysSetting.StartUpdate Then
                FrmMain.Show()
                Me.Close()
                Exit Sub
            End If

            Net_Info = ReadInformation()
            If Not Net_Info = ReturnInfo.OK Then
                FrmMain.Show()
                Me.Close()
                Exit Sub
            End If

            Dim ret As Byte = ChkVersionType(LocalVersion, NetVersion)
            If ret = 0 Then
                If SysSetting.Language = 0 Then
                    Label1.Text = "当前版本:V" + LocalVersion + vbCrLf + "最新版本:" + NetVersion
                ElseIf SysSetting.Language = 2 Then
                    Label1.Text = "當前版本:V" + LocalVersion + vbCrLf + "最新版本:" + NetVersion
                Else
                    Label1.Text = "Current Version:V" + LocalVersion + vbCrLf + "Latest  Version:" + NetVersion
                End If
            Else
                FrmMain.Show()
                Me.Close()
            End If
            ' This Exit Sub keeps the startup path from falling into the interactive handling
            ' below, which would read the server a second time.
            Exit Sub
        End If

        If False = SysSetting.StartUpdate Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        ' From here on, the form stays open whatever happens, and errors are reported in Label1.
        Net_Info = ReadInformation()

        ' ReturnInfo.OK has no Case, so it falls through to the version comparison.
        Select Case Net_Info
            Case ReturnInfo.网络连接失败
                Label1.Text = Info(info_Text.网络检测失败)
                Button1.Enabled = False
                Exit Sub
            Case ReturnInfo.软件还未上传
                Label1.Text = Info(info_Text.该型号控制器的测试软件尚未上传)
                Button1.Enabled = False
                Exit Sub
            Case ReturnInfo.文件格式错误
                Label1.Text = Info(info_Text.文件错误请与厂家联系)
                Button1.Enabled = False
                Exit Sub
            Case ReturnInfo.网络连接超时
                Label1.Text = Info(info_Text.网络连接超时)
                Button1.Enabled = False
                Exit Sub
        End Select

        Select Case ChkVersionType(LocalVersion, NetVersion)
            Case 0
                Button1.Enabled = True
                If SysSetting.Language = 0 Then
                    Label1.Text = "当前版本:V" + LocalVersion + vbCrLf + "最新版本:" + NetVersion
                ElseIf SysSetting.Language = 2 Then
                    Label1.Text = "當前版本:V" + LocalVersion + vbCrLf + "最新版本:" + NetVersion
                Else
                    Label1.Text = "Current Version:V" + LocalVersion + vbCrLf + "Latest  Version:" + NetVersion
                End If
            Case 1
                ' The tree filled by ReadInformation is cleared because there is no newer release
                ' to describe.
                TreeView1.Nodes.Clear()
                Button1.Enabled = False
                If SysSetting.Language = 0 Then
                    Label1.Text = "当前版本:V" + LocalVersion + vbCrLf + "您的测试软件已经是最新版本!"
                ElseIf SysSetting.Language = 2 Then
                    Label1.Text = "當前版本:V" + LocalVersion + vbCrLf + "您的測試軟件已經是最新版本!"
                Else
                    Label1.Text = "Current Version:V" + LocalVersion + vbCrLf + "Your test software is the latest version!"
                End If
            Case 2
                TreeView1.Nodes.Clear()
                Button1.Enabled = False
                If SysSetting.Language = 0 Then
                    Label1.Text = "您的版本号有误，请通知厂商！"
                ElseIf SysSetting.Language = 2 Then
                    Label1.Text = "您的版本號有誤，請通知廠商！"
                Else
                    Label1.Text = "The version is wrong,inform the manufacturer  please!"
                End If
            Case 3
                TreeView1.Nodes.Clear()
                Button1.Enabled = False
                If SysSetting.Language = 0 Then
                    Label1.Text = "版本号有误，请通知厂商！"
                ElseIf SysSetting.Language = 2 Then
                    Label1.Text = "版本號有誤，請通知廠商！"
                Else
                    Label1.Text = "The version is wrong,inform the manufacturer  please!"
                End If
        End Select
    End Sub

    ''' <summary>
    ''' ReadInformation first checks the network and pings, then GETs the XML into the shared
    ''' xmlDoc. It then fills TreeView1 and NetVersion. When every step succeeds, no Return runs,
    ''' and the function yields the default value 0, which is ReturnInfo.OK.
    ''' </summary>
    Public Function ReadInformation() As ReturnInfo
        TreeView1.Nodes.Clear()

        Dim Browser As HttpWebRequest
        Dim Response As HttpWebResponse = Nothing
        Dim wClient As New WebClient
        Try
            If My.Computer.Network.IsAvailable Then
                If Not My.Computer.Network.Ping(httpIP_Ping, 1000) Then
                    Return ReturnInfo.网络连接失败
                End If

                '创建请求
                Browser = CType(WebRequest.Create(httpURL_XML), HttpWebRequest)
                Browser.Method = "GET"

                If Click_OnLineUpdate = False Then
                    ' The startup check waits 3000 ms and the check started on request waits 5000
                    ' ms. A timeout becomes 网络连接超时 in the WebException handler.
                    Browser.Timeout = 3000
                Else
                    Browser.Timeout = 5000
                End If
                Browser.KeepAlive = False

                '获得响应流
                Response = CType(Browser.GetResponse(), HttpWebResponse)
                ' With XmlResolver set to Nothing, xmlDoc.Load does not fetch external DTDs or
                ' entities that the downloaded document refers to.
                xmlDoc.XmlResolver = Nothing
                Try
                    xmlDoc.Load(Response.GetResponseStream)
                Catch ex As Exception
                    ' This inner catch returns before the outer handlers see the error, so
                    ' unreadable XML is reported as 文件格式错误 and not as a network failure.
                    Return ReturnInfo.文件格式错误
                End Try

                ''检测数据
                Try
                    '开始遍历数据集合
                    If SysSetting.Language = 0 Then
                        ' The language setting picks which element's children become the change
                        ' list: Chinese, Traditional or English.
                        Me.LoadTreeview("Chinese")
                    ElseIf SysSetting.Language = 2 Then
                        Me.LoadTreeview("Traditional")
                    Else
                        Me.LoadTreeview("English")
                    End If

                    ' GetPara throws when the root is not Controller or when no VersionNumber
                    ' element exists. The catch below turns that into 文件格式错误.
                    NetVersion = GetPara("VersionNumber")

                    NetVersion = NetVersion.Replace(" ", "")
                Catch ex As Exception
                    Return ReturnInfo.文件格式错误
                End Try

            Else
                Return ReturnInfo.网络连接失败
            End If
        Catch Err As WebException
            Select Case Err.Status
                ' ProtocolError covers HTTP error statuses such as 404, which are reported as
                ' 软件还未上传.
                Case System.Net.WebExceptionStatus.ProtocolError
                    Return ReturnInfo.软件还未上传
                Case System.Net.WebExceptionStatus.Timeout
                    Return ReturnInfo.网络连接超时
                Case Else
                    Return ReturnInfo.网络连接失败
            End Select
        Catch Err As Exception
            Return ReturnInfo.网络连接失败
        Finally
            ' Finally runs on every Return above, including the early ones, so the response is
            ' always closed once it exists.
            If Response IsNot Nothing Then
                Response.Close()
            End If
            wClient.Dispose()
        End Try
    End Function

    '************************************************************
    '** 功能描述：获取单个节点的值
    '** 参   数：NodeName － 节点名称
    '** 返 回 值：参节点的值
    '************************************************************
    Function GetPara(ByVal NodeName As String) As String
        If xmlDoc Is Nothing Then
            GetPara = Nothing
            Exit Function
        End If
        ' The root element must be named Controller. The "//" path searches the whole document, so
        ' the first element with the given name in document order wins, wherever it sits.
        Dim xmlrootnode As XmlNode = xmlDoc.SelectSingleNode("Controller") '根节点
        xmlNode = xmlrootnode.SelectSingleNode("//" + NodeName)
        ' This overwrites the shared xmlNode field, which LoadTreeview also reuses.
        GetPara = xmlNode.InnerText
    End Function

    '************************************************************
    '** 功能描述：加载树视图
    '** 参   数：NodeName － 节点名称
    '************************************************************
    Sub LoadTreeview(ByVal NodeName As String)
        TreeView1.Nodes.Clear()
        ' Only the first element with this name anywhere in the document is used.
        xmlNode = xmlDoc.SelectSingleNode("//" + NodeName)
        If Not xmlNode Is Nothing Then
            '定义一个节点集合
            Dim xmlNodeList As XmlNodeList = xmlNode.ChildNodes
            Dim i As Integer = 0
            Dim time As String = ""

            Dim xmlnd As XmlNode
            For Each xmlnd In xmlNodeList
                If xmlnd.NodeType = XmlNodeType.Element Then
                    If Not xmlnd.Attributes.ItemOf("time") Is Nothing Then
                        time = xmlnd.Attributes("time").Value
                    Else
                        time = ""
                    End If

                    ' An element named Fix with a time attribute T becomes "Fix  T". Without the
                    ' attribute, the label is the name followed by two spaces.
                    Dim tnode As New TreeNode(xmlnd.Name + "  " + time)
                    TreeView1.Nodes.Add(tnode)
                    RecTreeNode(tnode, xmlnd)
                End If
                ' i counts every child, including text and comment nodes. So at most ten elements
                ' are shown, and fewer when other node types come between them.
                i += 1
                If i >= 10 Then
                    Exit For
                End If
            Next
        End If

        If TreeView1.Nodes.Count > 0 Then
            ' Only the first top-level entry is expanded. The others stay collapsed.
            TreeView1.Nodes(0).ExpandAll()
        End If
    End Sub

    '************************************************************
    '** 功能描述：递归遍历节点
    '** 参   数：TNode － 节点
    '**           XN    － XML 节点
    '** 返 回 值：N/A
    '************************************************************
    Private Sub RecTreeNode(ByVal TNode As TreeNode, ByVal XN As XmlNode)
        If XN.HasChildNodes Then
            '定义一个节点集合
            Dim xmlNodeList As XmlNodeList = XN.ChildNodes
            '开始遍历数据集合
            Dim xmlnd As XmlNode '创建节点
            For Each xmlnd In xmlNodeList
                If xmlnd.NodeType = XmlNodeType.Element Then
                    '申明一个新的tree节点
                    Dim newTNode As New TreeNode(xmlnd.InnerText)
                    TNode.Nodes.Add(newTNode)
                    RecTreeNode(newTNode, xmlnd) '递归遍历其他节点
                End If
            Next
        End If
    End Sub

    '************************************************************
    '** 功能描述：比较版本号
    '** 参   数：字符串
    '** 返 回 值： 右大于返回0，相等或左大于返回1，左版本格式有误返回2，右版本格式有误返回3
    '************************************************************
    Public Function ChkVersionType(ByVal Ver1 As String, ByVal Ver2 As String) As Byte
        Dim VerArray1() As String
        Dim VerArray2() As String
        Dim i As Byte

        Dim pattern As String = "^(\d\.){3}\d$"
        Dim r As New Regex(pattern)
        Ver1 = Trim(Ver1.Replace("V", ""))
        Ver1 = Trim(Ver1.Replace("v", ""))

        Ver2 = Trim(Ver2.Replace("V", ""))
        Ver2 = Trim(Ver2.Replace("v", ""))

        ' Ver1 is checked first, so when both strings are malformed the result is 2.
        If Not r.Match(Ver1).Success Then
            Return 2
        End If

        If Not r.Match(Ver2).Success Then
            Return 3
        End If

        VerArray1 = Ver1.Split(".")
        VerArray2 = Ver2.Split(".")

        For i = 0 To CByte(VerArray1.Length - 1)
            If Val(VerArray1(i)) < Val(VerArray2(i)) Then
                Exit For
            ElseIf Val(VerArray1(i)) > Val(VerArray2(i)) Then
                Return 1
            End If
        Next
        ' When every part is equal, the loop finishes with i at 4, which equals Length, so equal
        ' versions return 1. An early exit leaves i at 3 or less and returns 0.
        If i <= VerArray1.Length - 1 Then
            Return 0
        Else
            Return 1
        End If
    End Function
#End Region

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The homepage address from settings is handed to the shell in the same way as the
        ' download link.
        Process.Start(My.Settings.主页地址)
    End Sub
End Class
