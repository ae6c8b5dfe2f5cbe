''' <summary>
''' Jobs 1 and 6: the shell opens with its menus and tree from the controller description, and its
''' timer connects to the controller and shows the model in the status bar.
''' </summary>
<Collection("Simulator")>
Public Class StartTests

    <Fact>
    Public Sub OpensAndConnectsOverUsb()
        Using answers As New Ui()
            Dim main As FrmMain = Ui.Main()
            Assert.Equal(3, main.TreeView1.Nodes.Count)
            Assert.Equal("文件(&F)", main.FileMenu.Text)
            Ui.Pump(15, Function() main.ToolStripStatusLabel2.Text.EndsWith("APC715"))
            Assert.Equal(Common.Info(ParaSet.info_Text.已连接) & "-APC715", main.ToolStripStatusLabel2.Text)
        End Using
    End Sub
End Class
