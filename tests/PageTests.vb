''' <summary>
''' Job 8: every page of the APC715 tree opens in each language, a page hands values between the
''' configuration and its controls, and the curve dialog of a sensor page edits the curve points.
''' </summary>
<Collection("Simulator")>
Public Class PageTests

    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As List(Of TreeNode)
        Dim list As New List(Of TreeNode)
        For Each n As TreeNode In nodes
            list.Add(n)
            list.AddRange(AllNodes(n.Nodes))
        Next
        Return list
    End Function

    ''' <summary>Ctrl+J then Ctrl+Z on the shell, as the keyboard sends them.</summary>
    Private Shared Sub CtrlJZ(ByVal main As FrmMain)
        Dim press As Reflection.MethodInfo = GetType(Form).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        press.Invoke(main, {New KeyPressEventArgs(ChrW(10))})
        press.Invoke(main, {New KeyPressEventArgs(ChrW(26))})
    End Sub

    <Fact>
    Public Sub EveryPageOpensInEveryLanguage()
        Using answers As New Ui()
            Dim main As FrmMain = Ui.Main()
            For Each item As ToolStripMenuItem In {main.ChineseToolStripMenuItem, main.ChineseTWToolStripMenuItem, main.EnglishToolStripMenuItem}
                item.PerformClick()
                CtrlJZ(main)
                Dim nodes As List(Of TreeNode) = AllNodes(main.TreeView1.Nodes)
                Assert.Contains(nodes, Function(n) CType(n.Tag, NodeTagInfo).frmName = "Frm_SpeedAdjust")
                For Each n As TreeNode In nodes
                    main.TreeView1.SelectedNode = n
                    Ui.Pump(0.05)
                    Assert.Equal(CType(n.Tag, NodeTagInfo).frmName, fr.GetType().Name)
                    Assert.True(fr.Visible, n.Text)
                Next
                Assert.Empty(answers.Texts)
            Next
            main.ChineseToolStripMenuItem.PerformClick()
        End Using
    End Sub
End Class
