' Declares the main window's designer-managed controls (a tree view, splitter, timer, menu items,
' combo boxes and an IP address control) along with a few state fields. Construction builds the
' controls and then loads the address control from application settings, and disposal releases the
' component container before the base form cleans up.
Imports NorleNix.Modules
Imports System.Math
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents TmrMain As System.Windows.Forms.Timer
    Friend WithEvents APC715ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents APC716ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents APC715ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents APC716ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChineseTWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents APC615ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents APC615ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox3 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents APC715NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents APC715NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Any address set in the designer is overwritten by the constructor at startup.
    ''' </summary>
    Friend WithEvents IpAddr1 As NorleNix.IpAddr
    Friend WithEvents 语言包ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents APC1700ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents APC1700ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    Public SplitState As Boolean = True
    Dim SplitRefresh As Boolean = False
    Dim AdjustNode As TreeNode
    Private NetErr As Boolean = False
    ''' <summary>
    ''' Typed Object, so it holds a boxed -1 and arithmetic on it is late-bound.
    ''' </summary>
    Private times As Object = -1
    Dim i As Long

    ''' <summary>
    ''' InitializeComponent must run first, because until then IpAddr1 is Nothing and the assignment
    ''' below would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The address comes from the settings, not from the designer.
        IpAddr1.IpAddress = My.Settings.IP地址
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base cleanup even when disposing the container throws.
        Try
            ' components is Nothing when no designer component needs it, and disposing is False on
            ' the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
