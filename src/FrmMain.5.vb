Imports System.Data.OleDb
Imports AxTeeChart
Imports APC.Common
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub 语言包ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 语言包ToolStripMenuItem.Click
        fr = New APC715N.Frm_WriteLanguage
        If fr Is Nothing Then Exit Sub
        fr.AutoScroll = True
        fr.AutoSize = True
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

End Class
